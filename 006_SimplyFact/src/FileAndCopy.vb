''' <summary>
''' Classe que trata de ficheiros, tanto a copiar de pastas, como ficheiros isoladamente
''' </summary>
Public Class FileAndCopy
    ''' <summary>
    ''' Private class that holds information for each directory that must be created
    ''' </summary>
    Private Class CreateDir
        Public DirectoryName As String
        Public Sub New(ByVal _DirectoryName As String)
            Me.DirectoryName = _DirectoryName
        End Sub
    End Class
    ''' <summary>
    ''' Private class that holds information for each file that must be copied
    ''' </summary>
    Private Class CopyFile
        Public Source As String
        Public Dest As String
        Public Sub New(ByVal _source As String, ByVal _dest As String)
            Me.Source = _source
            Me.Dest = _dest
        End Sub
    End Class

#Region " Variables + Events "
    ''' <summary>
    ''' Raised when copy progress has progressed
    ''' </summary>
    ''' <param name="progress">Progress from 0 to 100 inclusive</param>
    Public Event CopyProgress(ByVal progress As Integer)

    ''' <summary>
    ''' Raised when this class wants to send a message to the caller
    ''' </summary>
    ''' <param name="msg">Message to be displayed</param>
    Public Event Message(ByVal msg As String)

    ''' <summary>
    ''' Collection used to hold the directories found</summary>
    Private Directories As New ArrayList

    ''' <summary>
    ''' Collection used to hold the files found</summary>
    Private Files As New ArrayList

#End Region

    ''' <summary>
    ''' Method that calls the delegate for the progress event, returning the percentage
    ''' </summary>
    ''' <param name="progress">Updated value to pass to the caller</param>
    Private Sub UpdateProgress(ByVal progress As Integer)
        RaiseEvent CopyProgress(progress)
    End Sub

    ''' <summary>
    ''' Method that calls the delegate for the message event, sends a msg to the form calling this class, so it can be updated
    ''' </summary>
    ''' <param name="msg">Message to pass to the caller</param>
    Private Sub DoMessage(ByVal msg As String)
        RaiseEvent Message(msg)
    End Sub

    ''' <summary>
    ''' Creates any directories needed
    ''' </summary>
    Private Sub CreateDirectories()
        For a As Integer = 0 To Me.Directories.Count - 1
            Dim dirToCreate As CreateDir = Me.Directories(a)
            DoMessage("Creating directory " & dirToCreate.DirectoryName)
            System.IO.Directory.CreateDirectory(dirToCreate.DirectoryName)
        Next
    End Sub

    ''' <summary>
    ''' Method that copies the files
    ''' </summary>
    Private Sub CopyFiles()
        For a As Integer = 0 To Me.Files.Count - 1
            Dim fileToCopy As CopyFile = Me.Files(a)
            DoMessage("Copying " & fileToCopy.Source & " to " & fileToCopy.Dest)
            ' Progress is reported before each file is copied, so 100 is sent just before the last
            ' copy. With 3 files: 33.33 becomes 33, 66.67 becomes 67, and the last gives 100. With
            ' no files the loop never runs, so there is no division by zero.
            UpdateProgress(CInt((a + 1) / Me.Files.Count * 100))
            System.IO.File.Copy(fileToCopy.Source, fileToCopy.Dest, True)
        Next
    End Sub

    ''' <summary>
    ''' Recursive method that is called on the build phase
    ''' </summary>
    ''' <param name="src">Source directory</param>
    ''' <param name="dest">Desination directory</param>
    Private Sub PrepareInfo(ByVal src As String, ByVal dest As String)

        ' A file given as src is added to the lists for dest, so Copy creates dest and copies
        ' the file into it like any other file.
        If System.IO.File.Exists(src) Then 'já é ficheiro 
            MessageBox.Show("Its a file")
            Dim destdir = dest
            If Not destdir.EndsWith("\") Then destdir &= "\"
            Dim newSrcFile = New System.IO.FileInfo(src)
            Directories.Add(New CreateDir(dest))
            Files.Add(New CopyFile(src, destdir & newSrcFile.Name))
            Return
        End If

        Try

            ' On each call, add the directory name to list of directories which
            ' must be created on the destination
            Dim dirToCreate As New CreateDir(dest)

            ' The parent is added before its subdirectories are visited, so the list runs from
            ' parents to children.
            Directories.Add(dirToCreate)

            Dim srcDirInfo As New System.IO.DirectoryInfo(src)
            Dim srcInfo() As System.IO.FileInfo = srcDirInfo.GetFiles

            ' GetFiles only returns files at this level. Deeper files are picked up by the
            ' recursion below.
            For Each srcFileInfo As System.IO.FileInfo In srcDirInfo.GetFiles

                ' Now we have a file, build up a list of these so we can use them later
                If dest.EndsWith("\") Then
                    ' The trailing backslash is trimmed so the joined path has a single separator.
                    ' dest itself is changed, so the subdirectory paths built below use the
                    ' trimmed form.
                    dest = dest.Substring(0, dest.Length - 1)
                End If
                Dim fileToCopy As New CopyFile(srcFileInfo.FullName, dest & "\" & srcFileInfo.Name)

                Files.Add(fileToCopy)
            Next

            ' Recurse into any subdirectory
            For Each directoryFound As System.IO.DirectoryInfo In srcDirInfo.GetDirectories
                PrepareInfo(src & "\" & directoryFound.Name, dest & "\" & directoryFound.Name)
            Next
        Catch ex As Exception
            ' Just rethrow for now, so we can determine when we may get an error
            Throw New Exception("Unable to copy, source dir = " & src & " , dest dir = " & dest, ex)
        End Try
    End Sub

    ''' <summary>
    ''' The main method that must be called for a copy
    ''' </summary>
    ''' <param name="src">Source directory to copy from</param>
    ''' <param name="dest">Destination directory to copy to</param>
    Public Sub Copy(ByVal src As String, ByVal dest As String)
        Try
            DoMessage("Building work")
            ' Directories and Files are cleared first, so entries from earlier calls on this
            ' instance are not created and copied again.
            Me.Directories.Clear()
            Me.Files.Clear()
            PrepareInfo(src, dest)
            DoMessage("There are " & Me.Directories.Count & " directories being created")
            DoMessage("There are " & Me.Files.Count & " files being copied")
            ' Directories must exist before CopyFiles runs, because File.Copy does not create
            ' missing folders.
            CreateDirectories()
            CopyFiles()
            DoMessage("Complete")
        Catch ex As Exception
            ' Files and folders already created before an error stay in place.
            MessageBox.Show(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' The main method that must be called to move file
    ''' </summary>
    ''' <param name="src">Source file to move from</param>
    ''' <param name="dest">Destination directory to move to</param>
    Public Sub Move(ByVal src As String, ByVal dest As String)
        Dim destdir = dest
        ' This makes sure destdir ends with a separator, so the file name can be appended
        ' directly.
        If Not destdir.EndsWith("\") Then destdir &= "\"
        Dim newSrcFile = New System.IO.FileInfo(src)
        Try
            ' The source is deleted only after the copy succeeds. If Copy throws, Delete is
            ' skipped and the source stays. An existing target file is overwritten.
            System.IO.File.Copy(src, destdir & newSrcFile.Name, True)
            System.IO.File.Delete(src)
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' This method will move the file and rename it to newName
    ''' </summary>
    ''' <param name="src">Source file to move from</param>
    ''' <param name="dest">Destination directory to move to</param>
    ''' <param name="newName">the new name for the file</param>
    Public Sub MoveRename(ByVal src As String, ByVal dest As String, ByVal newName As String)
        Dim destdir = dest
        If Not destdir.EndsWith("\") Then destdir &= "\"

        Try
            If String.Equals(System.IO.Path.GetFullPath(src), System.IO.Path.GetFullPath(destdir & newName), StringComparison.OrdinalIgnoreCase) Then Return
            If System.IO.File.Exists(destdir & newName) Then
                System.IO.File.Delete(destdir & newName)
            End If
            System.IO.File.Copy(src, destdir & newName, True)
            ' The source is removed only once the renamed copy exists.
            System.IO.File.Delete(src)
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        End Try
    End Sub

End Class
