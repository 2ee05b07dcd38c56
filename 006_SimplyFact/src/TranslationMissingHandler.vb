Imports System.IO

''' <summary>
''' Keeps one missing-translation log in the SimplyFact folder under AppData. Once it grows past
''' 10240 bytes it is moved into the missing_translations subfolder under a dated name, and a new
''' empty log takes its place.
''' </summary>
Public Class TranslationMissingHandler
    Dim m_errorLogLocation As String = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\SimplyFact\missing_translations.txt"
    Dim m_applicFolder As String = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\SimplyFact"

    Sub New()
        checkErrorFile()
    End Sub
    'procedure to see if the errorfile exists, and if not, create a log file
    Private Sub checkErrorFile()
        If Not File.Exists(m_errorLogLocation) Then
            If Not Directory.Exists(m_applicFolder) Then
                Try
                    Directory.CreateDirectory(m_applicFolder)
                    File.Create(m_applicFolder & "\missing_translations.txt").Close()
                Catch ex As Exception
                End Try
                Exit Sub
            End If
            Try
                File.Create(m_applicFolder & "\missing_translations.txt").Close()
            Catch ex As Exception
            End Try
        End If
    End Sub


    Sub appendToTranslate(ByVal whichText As String, Optional ByVal origLanguage As String = "")
        ' Rotation runs before the append, so the new line goes into a fresh file once the old one
        ' is full.
        checkAndCopyLogsize()
        Dim dtStartTime As Date = Now
        ' Waits at most 30 seconds for another handle to release the file, keeping the UI
        ' responsive meanwhile. After that it goes ahead anyway, and AppendText can then throw.
        While FileInUse(m_errorLogLocation) AndAlso Now.AddSeconds(-30) < dtStartTime
            Application.DoEvents()
        End While

        Dim streamErrorLog As StreamWriter = File.AppendText(m_errorLogLocation)
        If Not whichText Is Nothing Then
            ' Each entry is one line, language then text, each followed by a semicolon, e.g.
            ' "nl;Save;". A Nothing text writes no line, but AppendText still creates the file.
            streamErrorLog.WriteLine(My.Settings.language + ";" + whichText + ";")
        End If
        streamErrorLog.Close()
    End Sub
    'function to check the filesize of a given file
    Private Function GetFileSize(ByVal MyFilePath As String) As Long
        Dim MyFile As System.IO.FileInfo = New System.IO.FileInfo(MyFilePath)
        Try
            ' A missing file makes Length throw, and 0 is returned, so no rotation is tried.
            GetFileSize = MyFile.Length 'bytes
        Catch
            Return 0
        End Try
    End Function
    'proc to check the file length and if it is higher than x, the file is moved to the name given by the checkDateErrorFile function
    Private Sub checkAndCopyLogsize()
        If GetFileSize(m_errorLogLocation) > 10240 Then 'this would be 10 kb (1024bytes = 1 kilobyte)
            If Not checkErrorLogLocation() Then 'if the errorfolder already/still exists, going to make a copy of the current file, else returning to the calling code
                Exit Sub
            End If
            Dim cpyTo As String = checkDateErrorFile()
            Try
                ' On failure the error is shown and the log stays in place, so later entries keep
                ' being appended to it.
                File.Move(m_errorLogLocation, cpyTo)
            Catch ex As Exception
                MessageBox.Show(ex.ToString)
            End Try
            ' Recreates the empty log at the original path after the move.
            checkErrorFile()
        End If
    End Sub
    'function to check if the errorfolder still exists, and if not, it is created here, along with an errormessage
    Private Function checkErrorLogLocation() As Boolean
        If Not Directory.Exists(m_applicFolder & "\missing_translations") Then
            Try
                Directory.CreateDirectory(m_applicFolder & "\missing_translations")
            Catch ex As Exception
                MessageBox.Show("Unable to create errorlog directory... Pls verify you have sufficient permissions")
                Return False
            End Try
        End If
        Return True
    End Function
    'function to create a errorlog with the actual date on it. If multiple copies are created for the actual date, a timestamp (number) is attached as well
    Private Function checkDateErrorFile() As String
        ' The name follows the current culture's long date format. A second rotation on the same
        ' day gets _1, the next _2, and so on up to the first free name.
        If Not File.Exists(m_applicFolder & "\missing_translations\missing_translations_" & Now.Date.ToLongDateString & ".txt") Then
            Return m_applicFolder & "\missing_translations\missing_translations_" & Now.Date.ToLongDateString & ".txt"
        End If
        Dim counter As Integer = 1
        Dim bFound As Boolean = False
        Dim retval As String = ""
        While Not bFound
            If Not File.Exists(m_applicFolder & "\missing_translations\missing_translations_" & Now.Date.ToLongDateString & "_" & counter & ".txt") Then
                retval = m_applicFolder & "\missing_translations\missing_translations_" & Now.Date.ToLongDateString & "_" & counter & ".txt"
                bFound = True
            End If
            counter = counter + 1
        End While
        Return retval
    End Function
    'routine to check for existance of the errorlogfile, if not existing, creating it
    Private Sub checkErrorFileExistance(ByVal fileName As String)
        If Not File.Exists(fileName) Then
            Try
                File.Create(fileName).Close()
            Catch ex As Exception
                MessageBox.Show("Unable to create " & fileName & "... Pls verify you have sufficient permissions")
            End Try

        End If
    End Sub

    ''' <summary>
    ''' Reports in use only when an exclusive read-write open fails. A missing file returns False.
    ''' </summary>
    Function FileInUse(ByVal sFile As String) As Boolean
        If File.Exists(sFile) Then
            Try
                Dim F As Short = FreeFile()
                FileOpen(F, sFile, OpenMode.Binary, OpenAccess.ReadWrite, OpenShare.LockReadWrite)
                FileClose(F)
            Catch
                Return True
            End Try
        End If
    End Function

End Class
