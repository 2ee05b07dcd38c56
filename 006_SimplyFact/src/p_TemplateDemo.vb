' Shows a preview of one document template: a picture and an editable plain-text comment, both
' read from a samples folder under the install directory. On load, a path prefix is built from the
' document type, and then the image and text files are found by that prefix plus the template
' name. The same prefix is used again when the user saves the edited comment back over its text
' file. Failures are logged through the shared error collector with translated messages.
Imports Microsoft.Win32

Public Class p_TemplateDemo
    Private mMessages As languageFile
    Private mLang As languageFile
    Private m_myDocType As typeOfDoc
    Private m_myTemplateName As String
    Private m_assignedDir As String

    Public Sub New(ByVal docType As typeOfDoc, ByVal whichTemplateName As String)

        mLang = cGeneral.languagefile
        mMessages = cGeneral.mMessages

        m_myDocType = docType
        m_myTemplateName = whichTemplateName

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        mLang.LoadCaptions(Me)
    End Sub

    Private Sub Cancel_Button_Click(sender As System.Object, e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Builds the prefix that loading and saving share. For example, type outgoing with template
    ''' "basic" resolves to "&lt;install&gt;samples\out_basic.png" and ".txt". A type with no
    ''' matching Case gets no prefix.
    ''' </summary>
    Private Sub declareDir()
        m_assignedDir = getInstallDir()
        m_assignedDir += "samples\"

        Select Case m_myDocType
            Case typeOfDoc.outgoing
                m_assignedDir += "out_"
            Case typeOfDoc.incoming
                m_assignedDir += "in_"
            Case typeOfDoc.creditnote
                m_assignedDir += "credit_"
            Case typeOfDoc.deliverynote
                m_assignedDir += "delnote_"
            Case typeOfDoc.offert
                m_assignedDir += "offert_"
            Case typeOfDoc.order
                m_assignedDir += "order_"
            Case typeOfDoc.workfiche
                m_assignedDir += "workfiche_"
        End Select

    End Sub

    Private Sub loadDir()
        PictureBox1.ImageLocation = m_assignedDir + m_myTemplateName + ".png"
    End Sub

    Private Sub loadProperties()
        ' LoadFile throws if the text file is missing. The Load handler catches this and closes
        ' the form.
        RichTextBox1.LoadFile(m_assignedDir + m_myTemplateName + ".txt", RichTextBoxStreamType.PlainText)
    End Sub

    Private Function getInstallDir() As String
        ' Return the current install directory
        Dim regKey As RegistryKey = Nothing
        Dim sPath As String = ""

        ' Any exception here, including the one raised when the key is absent, is logged and gives
        ' back "". The paths then become relative, starting at "samples\".
        Try
            regKey = Registry.CurrentUser.OpenSubKey("Software\Bumper.be\SimplyFact", False)
            ' If the key exists but has no InstallPath value, the startup folder with a trailing
            ' backslash is used instead.
            sPath = DirectCast(regKey.GetValue("InstallPath", Application.StartupPath & "\"), String)
        Catch ex As Exception
            Main.err.appendError(ex, mMessages.translateEntry("<Error while getting current install path>"))
            Return ""
        Finally
            If regKey IsNot Nothing Then regKey.Close()
        End Try

        Return sPath
    End Function

    Private Sub p_TemplateDemo_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' declareDir must run first, because loadDir and loadProperties read the m_assignedDir it
        ' fills.
        Try
            declareDir()
            loadDir()
            loadProperties()
            title_tb.Text = m_myTemplateName
        Catch ex As Exception
            Main.err.appendError(ex, mMessages.translateEntry("<Error while loading template preview>"))
            MessageBox.Show(mMessages.translateEntry("<Error while loading template preview>"))
            Close()
        End Try
    End Sub

    Private Sub SaveComment_btn_Click(sender As Object, e As EventArgs) Handles SaveComment_btn.Click
        Try
            ' Overwrites the same .txt file that was loaded. Plain text mode discards any
            ' formatting.
            RichTextBox1.SaveFile(m_assignedDir + m_myTemplateName + ".txt", RichTextBoxStreamType.PlainText)
            MessageBox.Show(mMessages.translateEntry("<Comment has been saved>"))
        Catch ex As Exception
            MessageBox.Show(mMessages.translateEntry("<Error while trying to save template comment>"))
            Main.err.appendError(ex, mMessages.translateEntry("<Error while trying to save template comment>"))
        End Try

    End Sub

End Class
