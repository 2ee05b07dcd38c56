Imports System.ComponentModel
Imports System
Imports System.Collections
Imports System.Collections.Generic
Imports Microsoft.Win32
Imports System.Configuration.Install
Imports System.Diagnostics
Imports System.IO
Imports System.Runtime.InteropServices
Imports System.Security.AccessControl
Imports System.Security.Cryptography
Imports System.Security.Principal

<RunInstaller(True)> _
Public Class InstallerHelper
    Inherits Installer

    Public Sub New()
        MyBase.New()

        'This call is required by the Component Designer.
        InitializeComponent()

        'Add initialization code after the call to InitializeComponent
        ' The install context a host gives when it runs this custom action; the setup passes
        ' /DP_TargetDir="[TARGETDIR]\", the folder this assembly is installed in. A host that sets
        ' no context (Mono's installutil) runs with this one.
        Dim assemblyPath As String = Me.GetType().Assembly.Location
        Me.Context = New InstallContext(Nothing, New String() {"DP_TargetDir=" & Path.GetDirectoryName(assemblyPath) & Path.DirectorySeparatorChar, "assemblypath=" & assemblyPath})

    End Sub

    Public Overloads Overrides Sub Install(ByVal stateSaver As IDictionary)
        MyBase.Install(stateSaver)
        stateSaver.Add("TargetDir", Context.Parameters("DP_TargetDir").ToString)
    End Sub

    Public Overloads Overrides Sub Uninstall(ByVal savedState As IDictionary)
        MyBase.Uninstall(savedState)
    End Sub

    Public Overrides Sub Commit(ByVal savedState As IDictionary)
        MyBase.Commit(savedState)
        Try
            ' HACK! Work out the the Everyone username as we don't have a simple 
            ' string constant to use. The API will return different answer for 
            ' different language versions of Windows
            Dim everyoneSI As New SecurityIdentifier(WellKnownSidType.WorldSid, Nothing)
            Dim everyone As NTAccount = _
                       DirectCast(everyoneSI.Translate(GetType(NTAccount)), NTAccount)
            Dim everyoneName As String = everyone.ToString()

            ' Folder ACL (change if you wish - make that user full control)
            Dim folderACL As DirectorySecurity = _
               Directory.GetAccessControl(savedState("TargetDir").ToString)

            Dim everyoneFullControlRule As New FileSystemAccessRule(everyoneName, _
               FileSystemRights.FullControl, _
               InheritanceFlags.ContainerInherit Or InheritanceFlags.ObjectInherit, _
               PropagationFlags.None, _
               AccessControlType.Allow)

            ' Add the rule and save the changes
            folderACL.SetAccessRule(everyoneFullControlRule)
            Directory.SetAccessControl(savedState("TargetDir").ToString, folderACL)

            Using registrykey = Registry.LocalMachine.OpenSubKey("Software\Bumper.be", True)
                Dim acl As RegistrySecurity = registrykey.GetAccessControl(AccessControlSections.All)

                Dim rule As New RegistryAccessRule(everyoneName, RegistryRights.FullControl, InheritanceFlags.ContainerInherit Or InheritanceFlags.ObjectInherit, _
        PropagationFlags.None, _
        AccessControlType.Allow)
                acl.AddAccessRule(rule)

                registrykey.SetAccessControl(acl)
            End Using

            Using thisProcess As New Process
            With Me.Context
                Dim info As New ProcessStartInfo(.Parameters("assemblypath"))
                thisProcess.StartInfo = info
            End With
            thisProcess.Start()
            End Using

        Catch ex As Exception

        End Try

    End Sub
End Class
