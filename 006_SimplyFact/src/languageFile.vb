' Loads one language's translation table from a text file of key/translation lines and uses it to
' translate strings and Windows Forms captions keyed by control Tag values. The table is read once
' in the constructor. translateEntry looks up a key through findSameText, which reads that key
' from a shared field, and returns the first matching translation; otherwise it reports the key to
' a missing-translation handler and returns the key itself. LoadCaptions and LoadControlCaptions
' walk a form's menus and controls and replace each Text with the translation of its Tag, skipping
' controls tagged to be ignored.
Imports System.Windows.Forms
Imports Microsoft.Win32

Public Class languageFile

    ''' <summary>
    ''' Entries are kept in file order and duplicates are kept too; lookups return the first
    ''' matching one.
    ''' </summary>
    Private pFullLanguageList As List(Of languageClass)
    Public ReadOnly Property FullLanguagelist() As List(Of languageClass)
        Get
            Return pFullLanguageList
        End Get
    End Property
    ''' <summary>
    ''' Key for the lookup in progress; translateEntry sets it just before List.Find so that
    ''' findSameText can compare against it.
    ''' </summary>
    Private p_toFindString As String

    ''' <summary>
    ''' Name of the file actually loaded; it is also used to label missing-translation reports.
    ''' </summary>
    Private myLanguage As String
    ''' <summary>
    ''' Set only by the constructor that takes a title; the value messages.txt changes how missing
    ''' keys are reported.
    ''' </summary>
    Private myTextTitle As String = ""

    Private m_translationsmissing As New TranslationMissingHandler
    Public Sub New()
        readLanguage("")
    End Sub
    ''' <summary>
    ''' Loads a specific file from the configured language's folder, e.g. messages.txt.
    ''' </summary>
    Public Sub New(ByVal textTitle As String)
        readLanguage(textTitle)
        myTextTitle = textTitle
    End Sub

    Private Sub readLanguage(ByVal specificFile As String)
        ' Nothing or an empty name selects the default file named after the configured language.
        If specificFile Is Nothing OrElse specificFile = "" Then
            specificFile = My.Settings.language & ".txt"
        End If
        myLanguage = specificFile
        Dim languageFile As String = ""
        ' With language "fr" and no file given, the path is <install dir>\languages\fr\fr.txt;
        ' with messages.txt it is <install dir>\languages\fr\messages.txt.
        languageFile = getInstallDir() & "\languages\" & My.Settings.language & "\" & specificFile
        pFullLanguageList = New List(Of languageClass)
        If languageFile <> "" Then
            Try
                Using oReader As New System.IO.FileStream(languageFile, System.IO.FileMode.Open, System.IO.FileAccess.Read)
                Using sr As New System.IO.StreamReader(oReader)
                While Not sr.EndOfStream
                    Dim mLine As String = sr.ReadLine
                    ' Lines beginning with # are comments and empty lines are skipped; every other
                    ' line becomes one entry.
                    If Not mLine.StartsWith("#") And mLine.Length <> 0 Then
                        Dim sub_lang As languageClass = splitThisSentence(mLine)
                        pFullLanguageList.Add(sub_lang)
                    End If
                End While
                sr.Close()
                oReader.Close()
                End Using
                End Using
            Catch ex As Exception
                ' Any failure, including a missing file or a line the splitter cannot handle, is
                ' logged and shown; entries read before the failure remain and the rest of the
                ' file is not read.
                main.err.appendError(ex, "Language file not found")
                MessageBox.Show("Language File not found !" & vbCrLf & ex.ToString, "Error !", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Splits a line on the separator character built below: the first field is the key and the
    ''' second the translation; fields after a second separator are dropped, and a line with no
    ''' separator raises an index error that ends loading in readLanguage.
    ''' </summary>
    Private Function splitThisSentence(ByVal completeSentence As String) As languageClass
        Dim mString As String = completeSentence
        Dim mStrings As String()

        Dim splText(0) As Char : splText(0) = ChrW(59)
        mStrings = mString.Split(splText)

        Dim returnValue As New languageClass(mStrings(0), mStrings(1))
        Return returnValue
    End Function

    Public Function translateEntry(ByVal originalTxt As String) As String
        Try
            p_toFindString = originalTxt
            Dim returnLanguage As languageClass = pFullLanguageList.Find(AddressOf findSameText)
            If Not returnLanguage Is Nothing Then
                Return returnLanguage.TranslatedTxt
            Else
                Try
                    ' Empty or Nothing keys are not reported; failures while reporting are
                    ' swallowed so the caller still gets the original text back.
                    If Not originalTxt Is Nothing AndAlso originalTxt.Length > 0 Then
                        ' Reports for the messages file are prefixed with messages.txt and all
                        ' others with the loaded file name, e.g. "fr.txt;<Total>".
                        If myTextTitle = "messages.txt" Then
                            m_translationsmissing.appendToTranslate("messages.txt;" & originalTxt, myLanguage)
                        Else
                            m_translationsmissing.appendToTranslate(myLanguage & ";" & originalTxt, myLanguage)
                        End If
                    End If
                Catch ex As Exception

                End Try
                ' Untranslated text falls back to the key itself, so a caption shows its raw tag.
                Return originalTxt
            End If
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
            Return originalTxt
        End Try

    End Function

    ''' <summary>
    ''' Predicate for List.Find; it has no parameter for the key, which is why the key comes from
    ''' the shared field.
    ''' </summary>
    Public Function findSameText(ByVal b As languageClass) As Boolean
        If b.Originaltxt = p_toFindString Then
            Return True
        End If
        Return False
    End Function
    ''' <summary>
    ''' Translates menu items at any depth, the form title, and controls down to three levels below
    ''' the form's top-level controls; a child level is entered only after its parent was
    ''' translated.
    ''' </summary>
    Public Sub LoadCaptions(ByVal vForm As Form)
        If Not vForm.MainMenuStrip Is Nothing Then
            Dim returnValue As New List(Of ToolStripMenuItem)
            For Each Current As ToolStripItem In vForm.MainMenuStrip.Items
                If TypeOf Current Is ToolStripMenuItem Then
                    GetMenues(Current, returnValue)
                End If
            Next

            For Each Current As ToolStripMenuItem In returnValue
                ' Menu items are translated from their Tag without the ignore check.
                Current.Text = translateEntry(Current.Tag)
            Next
        End If

        vForm.Text = translateEntry(vForm.Tag)
        For Each Control As Control In vForm.Controls
            Dim cntrl As Control = Control
            ' Top-level controls need a Tag that is non-empty and not "<ignore>"; deeper levels
            ' only need to avoid "<ignore>", so an empty tag there is still passed to
            ' translateEntry.
            If Not cntrl.Tag = "" AndAlso Not cntrl.Tag = "<ignore>" Then
                cntrl.Text = translateEntry(cntrl.Tag)
                For Each sub_Control As Control In Control.Controls
                    If sub_Control.Tag <> "<ignore>" Then
                        sub_Control.Text = translateEntry(sub_Control.Tag)
                        For Each sub_sub_control As Control In sub_Control.Controls
                            If sub_sub_control.Tag <> "<ignore>" Then
                                sub_sub_control.Text = translateEntry(sub_sub_control.Tag)
                                For Each sub_sub_sub_control As Control In sub_sub_control.Controls
                                    If sub_sub_sub_control.Tag <> "<ignore>" Then
                                        sub_sub_sub_control.Text = translateEntry(sub_sub_sub_control.Tag)
                                    End If
                                Next
                            End If
                        Next
                    End If
                Next
            End If
            ' Context menu items are handled one level deep and are checked whatever the control's
            ' own tag is.
            If Not Control.ContextMenuStrip Is Nothing Then
                If Not Control.ContextMenuStrip.Items Is Nothing Then
                    For Each childItem As ToolStripItem In Control.ContextMenuStrip.Items
                        If TypeOf childItem Is ToolStripMenuItem Then
                            Dim mnu As ToolStripMenuItem = childItem
                            If Not mnu.Tag = "" AndAlso Not mnu.Tag = "<ignore>" Then
                                mnu.Text = translateEntry(mnu.Tag)
                            End If
                            mnu = Nothing
                        End If
                    Next
                End If
            End If
        Next
    End Sub
    ''' <summary>
    ''' Unlike LoadCaptions, this recurses through all levels and supports the line-break prefix.
    ''' </summary>
    Public Sub LoadControlCaptions(ByVal vForm As Control)
        translateControl(vForm)
    End Sub
    Private Sub translateControl(ByVal whichCntrl As Control)
        whichCntrl.Text = checkOnLineFeed(whichCntrl.Tag, whichCntrl.Text)
        For Each cntrl As Control In whichCntrl.Controls
            translateControl(cntrl)
        Next
    End Sub
    ''' <summary>
    ''' A Nothing tag clears the text, "&lt;ignore&gt;" keeps it, and a tag starting with
    ''' "&lt;LF&gt;" has those four characters removed and the rest translated after a line break;
    ''' e.g. "&lt;LF&gt;&lt;Total&gt;" becomes CRLF followed by the translation of "&lt;Total&gt;".
    ''' </summary>
    Private Function checkOnLineFeed(ByVal whichTag As String, ByVal origText As String) As String
        If whichTag Is Nothing Then : Return "" : End If
        Dim txt As String = ""
        If whichTag <> "<ignore>" Then
            If whichTag.StartsWith("<LF>") Then
                Dim tag1 As String = vbCrLf
                Dim tag2 As String = translateEntry(whichTag.Substring(4))
                txt = tag1 & tag2
            Else
                txt = translateEntry(whichTag)
            End If
        Else
            txt = origText
        End If
        Return txt
    End Function
    ''' <summary>
    ''' Depth-first: each item is added before its sub-items, and only menu items are followed, not
    ''' separators or other tool strip items.
    ''' </summary>
    Public Sub GetMenues(ByVal Current As ToolStripMenuItem, ByRef menues As List(Of ToolStripMenuItem))
        menues.Add(Current)
        For Each item As ToolStripItem In Current.DropDownItems
            If TypeOf item Is ToolStripMenuItem Then
                GetMenues(item, menues)
            End If
        Next
    End Sub
    ''' <summary>
    ''' Reads the install path read-only from the application's key in the current user's registry
    ''' hive; a missing key or a missing value falls back to the executable's startup folder.
    ''' </summary>
    Private Function getInstallDir() As String
        Dim property_install_value As String = ""
        Try
            Using oRegistryKey As RegistryKey = Registry.CurrentUser.OpenSubKey("Software\Bumper.be\SimplyFact", False)
            If oRegistryKey Is Nothing Then Return Application.StartupPath
            property_install_value = oRegistryKey.GetValue("InstallPath", Application.StartupPath)
            End Using
        Catch ex As Exception
            main.err.appendError(ex, "Error while getting current install path")
            Return False
        End Try
        Return property_install_value
    End Function

End Class
