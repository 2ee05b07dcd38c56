' Loads a translation table from a semicolon-separated text file under the install directory and
' applies it to Windows Forms captions. Either constructor calls readLanguage, which builds the
' path through getInstallDir and turns each line into a pair with SplitThisSentence.
' translateEntry looks texts up in that list. LoadCaptions uses translateEntry on a form's title,
' menu items and controls, keyed by their Tag values rather than their current Text.
Imports System.IO
Imports System.Windows.Forms
Imports Microsoft.Win32

Public Class pLanguageFile

    ' ****** Declaration of needed variables ****** '
    Private pFullLanguageList As List(Of pLanguageClass)

    ' *** Properties *** '
    ' For output
    Public ReadOnly Property FullLanguagelist() As List(Of pLanguageClass)
        Get
            Return pFullLanguageList
        End Get
    End Property

    ' *** Constructors *** '
    ' Blank constructor
    ' loads only English
    Public Sub New()
        readLanguage("", "")
    End Sub

    ' Given filename and language
    Public Sub New(ByVal textTitle As String, ByVal wLanguage As String)
        readLanguage(textTitle, wLanguage)
    End Sub

    ' *** Methods *** '
    Private Sub readLanguage(ByVal specificFile As String, ByVal whichLanguage As String)

        ' Empty or missing arguments fall back to "English" and "<language>.txt", so the blank
        ' constructor reads languages\English\English.txt.
        If whichLanguage Is Nothing OrElse whichLanguage = "" Then
            whichLanguage = "English"
        End If

        If specificFile Is Nothing OrElse specificFile = "" Then
            specificFile = whichLanguage & ".txt"
        End If

        Dim line As String
        Dim newPlang As pLanguageClass

        Dim lanFile As String = ""

        ' For example, language "Dutch" with file "messages.txt" gives <install
        ' dir>\languages\Dutch\messages.txt.
        lanFile = getInstallDir() + "\languages\" & whichLanguage & "\" & specificFile


        ' The list is created before the file is opened, so a failed load leaves it empty or
        ' holding only the lines read so far, and translateEntry then returns those texts
        ' unchanged.
        pFullLanguageList = New List(Of pLanguageClass)

        If lanFile <> "" Then

            Try
                Using fs As New FileStream(lanFile, FileMode.Open, FileAccess.Read)
                Using reader As New StreamReader(fs)

                While reader.EndOfStream = False
                    line = reader.ReadLine
                    ' Lines starting with # are comments; a zero Length converts to False in the
                    ' And, so empty lines are skipped too.
                    If Not line.StartsWith("#") And line.Length() Then
                        newPlang = SplitThisSentence(line)
                        pFullLanguageList.Add(newPlang)
                    End If
                End While
                reader.Close()
                fs.Close()
                End Using
                End Using

            Catch ex As Exception
                ' Every exception from opening, reading or splitting lands here; reading stops and
                ' the details are shown.
                MessageBox.Show("Language File not found !" + vbNewLine + ex.ToString, "Error !", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' The text before the first ';' becomes the original and the text after it the translation;
    ''' anything after a second ';' is dropped.
    ''' </summary>
    Private Function SplitThisSentence(ByVal completeSentence As String) As pLanguageClass
        Dim splitCode() As Char = {";"}
        Dim sentArray() As String

        ' Set the splitting
        sentArray = completeSentence.Split(splitCode)

        ' load the values
        Dim newPlang As New pLanguageClass(sentArray(0), sentArray(1))

        Return newPlang
    End Function

    ''' <summary>
    ''' Linear search in file order: the first matching original wins, so later duplicates are never
    ''' used, and a text with no entry comes back as given.
    ''' </summary>
    Public Function translateEntry(ByVal originalTxt As String) As String

        For Each item As pLanguageClass In pFullLanguageList
            If item.Originaltxt = originalTxt Then
                Return item.TranslatedTxt
            End If
        Next
        Return originalTxt
    End Function

    ''' <summary>
    ''' The Tag of each form, menu item and control must hold the original text; Text receives its
    ''' translation.
    ''' </summary>
    Public Sub LoadCaptions(ByVal vForm As Form)

        Dim menues As List(Of ToolStripMenuItem)

        ' Menu items are first collected through GetMenues so nested drop-down items at any depth
        ' are translated.
        If vForm.MainMenuStrip IsNot Nothing Then
            menues = New List(Of ToolStripMenuItem)
            For Each menuItem As ToolStripItem In vForm.MainMenuStrip.Items
                If TypeOf menuItem Is ToolStripMenuItem Then
                    GetMenues(menuItem, menues)
                End If
            Next
            For Each menuItem As ToolStripMenuItem In menues
                menuItem.Text = translateEntry(menuItem.Tag)
            Next
        End If
        vForm.Text = translateEntry(vForm.Tag)
        ' Controls are walked only four levels deep. A top-level control is skipped when its Tag
        ' is empty or "<ignore>", nested ones only for "<ignore>", and a skipped control's
        ' children are not visited.
        For Each item As Control In vForm.Controls
            With item
                If Not .Tag = "" AndAlso Not .Tag = "<ignore>" Then
                    .Text = translateEntry(.Tag)
                    For Each cItem As Control In item.Controls
                        If cItem.Tag <> "<ignore>" Then
                            cItem.Text = translateEntry(cItem.Tag)
                            For Each c2Item As Control In cItem.Controls
                                If c2Item.Tag <> "<ignore>" Then
                                    c2Item.Text = translateEntry(c2Item.Tag)
                                    For Each c3Item As Control In c2Item.Controls
                                        If c3Item.Tag <> "<ignore>" Then
                                            c3Item.Text = translateEntry(c3Item.Tag)
                                        End If
                                    Next
                                End If
                            Next
                        End If
                    Next
                End If

            End With
        Next

    End Sub

    ''' <summary>
    ''' Depth-first: each item is added before its drop-down children, and only ToolStripMenuItem
    ''' entries are followed, so separators and other item types are left out.
    ''' </summary>
    Public Sub GetMenues(ByVal Current As ToolStripMenuItem, ByRef menues As List(Of ToolStripMenuItem))
        menues.Add(Current)
        For Each menuItem As ToolStripItem In Current.DropDownItems
            If TypeOf menuItem Is ToolStripMenuItem Then
                GetMenues(menuItem, menues)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Falls back to Application.StartupPath when the InstallPath value is missing, or through the
    ''' catch when the key cannot be opened.
    ''' </summary>
    Private Function getInstallDir() As String

        Dim InstallPath As String = ""

        ' Set up path
        Try
            Using rkInstallPath As RegistryKey = Registry.CurrentUser.OpenSubKey("Software\Bumper.be\SimplyFact", False)
                InstallPath = rkInstallPath.GetValue("InstallPath", Application.StartupPath)
            End Using

        Catch ex As Exception
            Return Application.StartupPath
        End Try

        Return InstallPath
    End Function
End Class
