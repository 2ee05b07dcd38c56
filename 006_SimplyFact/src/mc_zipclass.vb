Imports ICSharpCode.SharpZipLib.Core
Imports ICSharpCode.SharpZipLib.Zip
Imports System.IO

Public Class mc_zipclass

#Region "Constructors"
    Public Sub New()
        ' With no folder given, extraction goes to a new, randomly named folder under the system
        ' temp path.
        m_destdir = createTempDir()
    End Sub

    Public Sub New(ByVal destinationDir As String)
        m_destdir = destinationDir
    End Sub
#End Region

#Region "Private Members"
    Private m_destdir As String
    Private m_extractedFiles As New List(Of String)
#End Region


#Region "Properties"
    Public ReadOnly Property DestDir() As String
        Get
            Return m_destdir
        End Get
    End Property

    ''' <summary>
    ''' After each extraction, the first item is "Temp folder:" plus the folder used. The rest are
    ''' entry names as stored in the archive, not full paths.
    ''' </summary>
    Public ReadOnly Property extractedFiles() As List(Of String)
        Get
            Return m_extractedFiles
        End Get
    End Property
#End Region

#Region "Methods"

    Private Function createTempDir() As String
        Dim basePath As String = System.IO.Path.GetTempPath()
        Dim fName As String = System.IO.Path.GetRandomFileName()
        ' If the random folder already exists, its files are deleted instead of the folder being
        ' created, so both branches return a path that exists.
        If Directory.Exists(basePath & "SimplyFact_" + fName) Then
            RecursiveDelete(basePath & "SimplyFact_" + fName)
        Else
            Directory.CreateDirectory(basePath & "SimplyFact_" & fName)
        End If
        Return basePath & "SimplyFact_" & fName
    End Function

    ''' <summary>
    ''' A non-empty TargetDir takes precedence over DestDir. Each call replaces the extracted-files
    ''' list, so earlier results are lost.
    ''' </summary>
    Public Sub ExtractArchive(ByVal zipFilename As String, Optional ByVal TargetDir As String = "")
        Dim m_destdirectory As String
        m_extractedFiles = New List(Of String)
        If TargetDir.Length > 0 Then
            m_destdirectory = TargetDir
            Directory.CreateDirectory(m_destdirectory)
        ElseIf m_destdir.Length >= 1 Then
            m_destdirectory = m_destdir
        Else
            ' Reached only when DestDir is empty, for example when the constructor was given an
            ' empty string.
            MessageBox.Show("No temp folder defined")
            Exit Sub
        End If
        m_extractedFiles.Add("Temp folder:" & m_destdirectory)
        Dim percentage As Integer = 1
        Dim filestream As FileStream = Nothing
        ' If the archive cannot be opened, the exception is thrown before the Try and nothing is
        ' extracted.
        Dim s As New ZipInputStream(New FileStream(zipFilename, FileMode.Open, FileAccess.Read))
        Try
        Dim theEntry As ZipEntry = s.GetNextEntry
        Do While (Not theEntry Is Nothing)
            ' For example, with destination C:\T the entry "..\x.txt" resolves to C:\x.txt, so it
            ' is neither written nor listed.
            If Not isEntryInsideFolder(m_destdirectory, theEntry.Name) Then
                ' entries that resolve outside the destination folder are skipped
            ElseIf theEntry.IsDirectory() Then
                Directory.CreateDirectory(m_destdirectory & "\" & theEntry.Name)
                m_extractedFiles.Add(theEntry.Name)
            Else
                ' Creates parent folders for files whose archive has no separate directory
                ' entries.
                If Not Directory.Exists(m_destdirectory & "\" & Path.GetDirectoryName(theEntry.Name)) Then
                    Directory.CreateDirectory(m_destdirectory & "\" & Path.GetDirectoryName(theEntry.Name))
                End If
                filestream = New FileStream(m_destdirectory & "\" & theEntry.Name, FileMode.Create, FileAccess.Write)
                m_extractedFiles.Add(theEntry.Name)
                Dim data(4096) As Byte
                Dim size As Integer = -1
                ' Copies the entry in chunks of up to 4096 bytes until Read returns 0 at the end
                ' of the entry.
                size = s.Read(data, 0, 4096)
                Do While (size > 0)
                    filestream.Write(data, 0, size)
                    size = s.Read(data, 0, 4096)
                Loop
                filestream.Close()
            End If
            Try
                theEntry = s.GetNextEntry
            Catch ex As Exception
                Throw
            End Try
        Loop
        Finally
        ' Closes the archive and the most recent output file even when an entry fails partway
        ' through.
        If Not s Is Nothing Then s.Close()
        If Not filestream Is Nothing Then filestream.Close()
        End Try
    End Sub

    Private Function isEntryInsideFolder(ByVal baseDir As String, ByVal entryName As String) As Boolean
        ' The trailing separator makes the prefix test match whole folder names, so C:\T2\a does
        ' not count as inside C:\T.
        Dim basePath As String = System.IO.Path.GetFullPath(baseDir).TrimEnd(System.IO.Path.DirectorySeparatorChar, System.IO.Path.AltDirectorySeparatorChar) & System.IO.Path.DirectorySeparatorChar
        Dim targetPath As String = System.IO.Path.GetFullPath(System.IO.Path.Combine(basePath, entryName))
        ' The second test admits an entry that resolves to the destination folder itself, such as
        ' ".".
        Return targetPath.StartsWith(basePath, StringComparison.OrdinalIgnoreCase) OrElse (targetPath & System.IO.Path.DirectorySeparatorChar).Equals(basePath, StringComparison.OrdinalIgnoreCase)
    End Function

    ''' <summary>
    ''' Deletes every file below Path but leaves the folders. Errors on single files or subfolders
    ''' are written to debug output and then skipped.
    ''' </summary>
    Private Sub RecursiveDelete(ByVal Path As String)
        ' - Recurse into sub_folders delete ALL files in sub folders
        For Each NewPath As String In Directory.GetDirectories(Path)
            Try
                RecursiveDelete(NewPath)
            Catch xlocal As Exception
                Debug.WriteLine("Cannot Access " & NewPath & " : " & xlocal.Message)

            End Try
        Next

        ' - Delete all files in current folder.
        For Each FileName As String In Directory.GetFiles(Path)
            Try
                File.Delete(FileName)

            Catch xlocal As Exception
                Debug.WriteLine("Cannot delete " & FileName & " : " & xlocal.Message)
            End Try
        Next

    End Sub

#End Region

End Class
