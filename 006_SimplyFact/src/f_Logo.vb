Public Class f_Logo

    ''' <summary>
    '''     Language File object class linked to the global <see cref="languageFile">language file</see>, used to translate the form 
    ''' </summary>
    ''' <remarks>
    '''     <para>Translations are done through 
    '''     <see cref="languageFile.LoadCaptions"></see>, which translates all objects captions, and 
    '''     <see cref="languageFile.translateEntry"></see>, which looks up a specific string form the global file. To prevent </para>
    '''     <para>WinForm designer to think it is valid code, comment end captions with "&lt;" and "&gt;", like: <c>&lt;this is a comment&gt;</c>, starting<br />
    '''         and ending tags will make the program ignore these sequences. </para>
    ''' </remarks>
    ''' <seealso cref="languageFile">See languagfile class</seealso>
    ''' <seealso cref="cGeneral.languagefile">See global language file</seealso>
    Private mMessages As languageFile
    ''' <summary>
    ''' Translates the form captions; mMessages translates message texts.
    ''' </summary>
    Private mLang As languageFile
    Private dezeDir As String

    ''' <summary>
    ''' Both language files are taken before InitializeComponent. LoadCaptions runs after it because
    ''' the controls must exist before their captions can be translated.
    ''' </summary>
    Public Sub New()

        mLang = cGeneral.languagefile
        mMessages = cGeneral.mMessages

        ' This call is required by the Windows Form Designer.
        InitializeComponent()


        ' Add any initialization after the InitializeComponent() call.
        mLang.LoadCaptions(Me)


    End Sub

    Private Sub f_Logo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        loadImage()
    End Sub

    Private Sub SelectLogo_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectLogo_Button.Click

        Try
            dezeDir = Main.currentDirectory


            OpenFileDialog1.Filter = "Image Files(*.BMP;*.JPG;*.GIF;*.PNG)|*.BMP;*.JPG;*.GIF;*.PNG"

            Dim p As Int32 = OpenFileDialog1.ShowDialog()
            If p = DialogResult.OK Then

                ' Copied as logo_new.bmp whatever its format; loadImage reads logo.bmp, so the new
                ' logo shows only after a restart. Paths are joined directly, so currentDirectory
                ' must end with a separator.
                FileCopy(OpenFileDialog1.FileName, dezeDir & "logo_new.bmp")

                If MsgBox(mMessages.translateEntry("<A program restart is necessary to replace the logo, restart now?>"), MsgBoxStyle.YesNo, mMessages.translateEntry("<Restart required>")) = vbYes Then
                    OpenFileDialog1.Dispose()

                    System.Environment.CurrentDirectory = dezeDir
                    restartProg()
                End If


            ElseIf p = DialogResult.Cancel Then
                OpenFileDialog1.Dispose()
            Else
                MessageBox.Show(mMessages.translateEntry("<Error while replacing current image>"))
            End If


            OpenFileDialog1.Dispose()

            System.Environment.CurrentDirectory = dezeDir

        Catch ex As Exception
            Main.err.appendError(ex, mMessages.translateEntry("<Error while replacing current image>"))
        End Try
    End Sub

    Private Sub loadImage()
        Dim currentDirectory As String = Main.currentDirectory

        Dim DirInfo As New System.IO.DirectoryInfo(currentDirectory)

        ' GetUpperBound(0) is 0 only when exactly one file matches; with no match it is -1 and no
        ' image is set.
        If DirInfo.GetFiles("logo.bmp", System.IO.SearchOption.TopDirectoryOnly).GetUpperBound(0) = 0 Then
            LogoBox.ImageLocation = currentDirectory & "logo.bmp"
        End If

    End Sub

    ''' <summary>
    ''' Starts a new instance before exiting this one. Any failure is swallowed, so the program
    ''' simply keeps running.
    ''' </summary>
    Sub restartProg()
        Try
            Process.Start(dezeDir & "SimplyFact.exe")
            Application.Exit()
        Catch ex As Exception

        End Try
    End Sub
End Class
