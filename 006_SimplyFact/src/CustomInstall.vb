Imports System.ComponentModel
Imports System.Configuration.Install

<RunInstaller(True)> Public Class CustomInstall

    Inherits Installer

    'Required by the Component Designer
    Private components As System.ComponentModel.IContainer

    Public Sub New()

        MyBase.New()

        'This call is required by the Component Designer.
        InitializeComponent()

        'Add initialization code after the call to InitializeComponent


    End Sub

    'Installer overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'NOTE: The following procedure is required by the Component Designer
    'It can be modified using the Component Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        components = New System.ComponentModel.Container
    End Sub

    ''' <summary>
    ''' Returns DOMAIN\name of the account running this process.
    ''' </summary>
    Private Function getCurrentUser() As String
        'Get the current Windows User
        Return System.Security.Principal.WindowsIdentity.GetCurrent().Name


    End Function


    Public Sub dothatthing(ByVal whichdir As Object)
        Try

            'GIVE FULL RIGHTS TO THE FOLDER
            Dim curUser As String = getCurrentUser()
            Try
                ' whichdir is converted to String at this call, so a non-string folder fails here
                ' and gets the same message as a rights failure. The rule is inherited by the
                ' folder's files and subfolders.
                AddDirectorySecurity(whichdir, curUser, Security.AccessControl.FileSystemRights.FullControl, Security.AccessControl.AccessControlType.Allow)
            Catch ex As Exception
                MessageBox.Show("Folder rights couldn't be set")
            End Try
            ' This runs after both outcomes, so a failure shows two messages.
            MessageBox.Show("Done.")
        Catch ex As Exception
            ' Reached only if reading the identity or showing a message throws.
            MessageBox.Show(ex.ToString())
        End Try
    End Sub

    ''' <summary>
    ''' Reads the folder's rule list, adds one rule and writes the whole list back. A missing folder
    ''' or unknown account throws to the caller.
    ''' </summary>
    Public Sub AddDirectorySecurity(ByVal FileName As String, ByVal Account As String, ByVal Rights As System.Security.AccessControl.FileSystemRights, ByVal ControlType As System.Security.AccessControl.AccessControlType)


        ' Create a new DirectoryInfo object.
        Dim dInfo As New System.IO.DirectoryInfo(FileName)

        ' Get a DirectorySecurity object that represents the 
        ' current security settings.
        Dim dSecurity As System.Security.AccessControl.DirectorySecurity = dInfo.GetAccessControl()

        ' Add the FileSystemAccessRule to the security settings. 
        dSecurity.AddAccessRule(New System.Security.AccessControl.FileSystemAccessRule(Account, Rights, System.Security.AccessControl.InheritanceFlags.ContainerInherit Or System.Security.AccessControl.InheritanceFlags.ObjectInherit, System.Security.AccessControl.PropagationFlags.None, ControlType))

        ' Set the new access settings.
        dInfo.SetAccessControl(dSecurity)

    End Sub
    Public Sub RemoveDirectorySecurity(ByVal FileName As String, ByVal Account As String, ByVal Rights As System.Security.AccessControl.FileSystemRights, ByVal ControlType As System.Security.AccessControl.AccessControlType)


        ' Create a new DirectoryInfo object.
        Dim dInfo As New System.IO.DirectoryInfo(FileName)

        ' Get a DirectorySecurity object that represents the 
        ' current security settings.
        Dim dSecurity As System.Security.AccessControl.DirectorySecurity = dInfo.GetAccessControl()

        ' Remove the FileSystemAccessRule from the security settings. 
        dSecurity.RemoveAccessRule(New System.Security.AccessControl.FileSystemAccessRule(Account, Rights, ControlType))

        ' Set the new access settings.
        dInfo.SetAccessControl(dSecurity)

    End Sub
End Class
