''' <summary>
''' Appends exception reports to error_log.txt in a SimplyFact folder under the user's application
''' data directory, and creates the folder and file when the handler is built. Before each write, a
''' log larger than 10 KB is moved into an errorlogs subfolder under a dated name, and a fresh empty
''' log takes its place. A write first waits briefly for the file to be lockable and is dropped if
''' it stays busy. Write failures are swallowed rather than raised to the caller.
''' </summary>
Public Class cErrorHandler
    ''' <summary>
    ''' checkErrorFile rebuilds this path from m_applicFolder plus "\error_log.txt", so the two
    ''' fields must name the same folder.
    ''' </summary>
    Private m_errorLogLocation As String = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & _
        "\SimplyFact\error_log.txt"
    Private m_applicFolder As String = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\SimplyFact"
    Sub New()
        checkErrorFile()
    End Sub

    ''' <summary>
    ''' Creates the folder and an empty log only when the log is missing. Creation failures are
    ''' silently ignored.
    ''' </summary>
    Private Sub checkErrorFile()
        ' check and create if necessary
        If Not IO.File.Exists(m_errorLogLocation) Then
            Dim fstream As IO.FileStream
            If Not IO.Directory.Exists(m_applicFolder) Then
                Try
                    IO.Directory.CreateDirectory(m_applicFolder)
                    fstream = IO.File.Create(m_applicFolder & "\error_log.txt")
                    fstream.Close()
                Catch ex As Exception
                End Try
            Else
                Try
                    fstream = IO.File.Create(m_applicFolder & "\error_log.txt")
                    fstream.Close()
                Catch ex As Exception
                End Try
            End If
        End If
    End Sub
    ''' <summary>
    ''' Rotation runs first, so the entry always lands in a log at or under the size limit at the
    ''' time of the check.
    ''' </summary>
    Public Sub appendError(ByVal whichError As Exception, Optional ByVal additionalInfo As String = "")
        checkAndCopyLogsize()
        Dim nowDate As Date = Now()
        Dim ingebruik As Boolean
        Dim count As Integer = 0
        ingebruik = FileInUse(m_errorLogLocation)
        Try
            ' At most 10 retries of 50 ms each, so the method waits about half a second for
            ' another writer before giving up.
            While ingebruik = True And count < 10
                System.Threading.Thread.Sleep(50)
                ingebruik = FileInUse(m_errorLogLocation)
                count += 1
            End While
        Catch ex As Exception
            Exit Sub
        End Try
        ' If the file is still locked after the retries, the entry is discarded without any
        ' notice.
        If ingebruik = True Then
            Exit Sub
        End If
        Dim sw As IO.StreamWriter
        Try
            sw = IO.File.AppendText(m_errorLogLocation)
            ' The header has long-date and short-time precision only, so entries within the same
            ' minute share an identical timestamp.
            sw.Write(Now.ToLongDateString & " " & Now.ToShortTimeString & vbNewLine)
            If Not whichError Is Nothing Then
                sw.WriteLine(whichError.Message & vbNewLine)
                sw.WriteLine("Source: ")
                sw.WriteLine(whichError.StackTrace & vbNewLine)
            End If
            If additionalInfo.Length > 0 Then
                sw.WriteLine("Extra info: ")
                sw.WriteLine(additionalInfo & vbNewLine)
            End If
            sw.WriteLine("___________________________" & vbNewLine)

            sw.Close()


        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' When the file is missing, reading Length throws. The method then returns 0, which means no
    ''' rotation happens.
    ''' </summary>
    Private Function GetFileSize(ByVal MyFilePath As String) As Long
        Dim MyFile As New IO.FileInfo(MyFilePath)
        Try
            Return MyFile.Length
        Catch ex As Exception
            Return 0
        End Try

    End Function
    ''' <summary>
    ''' The limit is strict: a file of 10,241 bytes is rotated, while one of exactly 10,240 bytes is
    ''' not.
    ''' </summary>
    Private Sub checkAndCopyLogsize()
        ' if size of file is over 10 KB, copy it with date+1
        If GetFileSize(m_errorLogLocation) > 10240 Then
            ' check if errorlogs file exists, create it if not
            If checkErrorLogLocation() = False Then Exit Sub
            ' append errorror file with date
            Dim errorlogFullname As String
            errorlogFullname = checkDateErrorFile()
            ' copy file with new name
            Try
                IO.File.Move(m_errorLogLocation, errorlogFullname)
            Catch ex As Exception
                ' A failed move shows a message box, and the old log is left in place.
                MessageBox.Show(ex.ToString)
            End Try
            ' create a new error_log.txt file
            checkErrorFile()
        End If
    End Sub
    Private Function checkErrorLogLocation() As Boolean
        If Not IO.Directory.Exists(m_applicFolder & "\errorlogs") Then
            Try
                IO.Directory.CreateDirectory(m_applicFolder & "\errorlogs")
            Catch ex As Exception
                MessageBox.Show("Unable to create errorlog directory... Pls verify you have sufficient permissions")
                Return False
            End Try
        End If
        Return True
    End Function

    ''' <summary>
    ''' The first rotation of a day uses errorlog_&lt;long date&gt;.txt. Later ones take the first
    ''' free numbered name, so if the plain name and _1 both exist, _2 is returned. The long date
    ''' text follows the current culture.
    ''' </summary>
    Private Function checkDateErrorFile() As String
        ' if file errorlog_datum1.txt doesn't exist, create that file,
        ' if it does, errorlog_datum2.txt,... etc...
        If Not IO.File.Exists(m_applicFolder & "\errorlogs\errorlog_" & Now.Date.ToLongDateString & ".txt") Then
            Return m_applicFolder & "\errorlogs\errorlog_" & Now.Date.ToLongDateString & ".txt"
        Else
            Dim i As Integer = 1
            Dim notFound As Boolean = False
            Dim extension As String = ""
            While notFound = False
                If Not IO.File.Exists(m_applicFolder & "\errorlogs\errorlog_" & Now.Date.ToLongDateString & "_" & i & ".txt") Then
                    extension = m_applicFolder & "\errorlogs\errorlog_" & Now.Date.ToLongDateString & "_" & i & ".txt"
                    notFound = True
                End If
                i += 1
            End While
            Return extension

        End If
    End Function

    ''' <summary>
    ''' Creates the named file if it does not exist, and shows a message box when creation fails.
    ''' </summary>
    Private Sub checkErrorFileExistance(ByVal fileName As String)
        ' check and create if necessary
        If Not IO.File.Exists(fileName) Then
            Dim fstream As IO.FileStream
            Try
                fstream = IO.File.Create(fileName)
            Catch ex As Exception
                MessageBox.Show("Unable to create " & fileName & "... Pls verify you have sufficient permissions")
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Tries to open the file in binary mode with an exclusive read/write lock, and treats any
    ''' failure as in use. A missing file counts as free, so appendError's AppendText then creates
    ''' it.
    ''' </summary>
    Public Function FileInUse(ByVal sFile As String) As Boolean
        'function works with existing files otherwise error is returned as can't open file
        If IO.File.Exists(sFile) Then
            Try
                Dim F As Short = FreeFile()
                FileOpen(F, sFile, OpenMode.Binary, OpenAccess.ReadWrite, OpenShare.LockReadWrite)
                FileClose(CInt(F))
            Catch
                'the file is unavailable because it is
                'still being written to
                'or being processed by another thread
                'or does not exist (has already been processed)
                Return True
            End Try
        End If
        Return False
    End Function
End Class
