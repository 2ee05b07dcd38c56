Imports System.IO
Imports System.Reflection
Imports Microsoft.Win32
Imports Xunit.Sdk

''' <summary>A fresh install folder, registered as the suite's InstallPath the way the installer did.</summary>
Public Class InstallDir
    Public Const Key As String = "Software\Bumper.be\SimplyFact"

    Public Shared Function Create() As String
        Dim dir As String = Path.Combine(Path.GetTempPath(), "sf_" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(dir)
        ' the built files of SimplyFact's default language, which a SimplyFact still open from another
        ' test class reads from here too while this folder is registered
        Dim languages As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "languages", "Nederlands")
        If Directory.Exists(languages) Then
            For Each source As String In Directory.GetFiles(languages, "*", SearchOption.AllDirectories)
                Dim target As String = Path.Combine(dir, "languages", "Nederlands", source.Substring(languages.Length + 1))
                Directory.CreateDirectory(Path.GetDirectoryName(target))
                File.Copy(source, target)
            Next
        End If
        Using regKey As RegistryKey = Registry.CurrentUser.CreateSubKey(Key)
            regKey.SetValue("InstallPath", dir & Path.DirectorySeparatorChar)
        End Using
        Return dir
    End Function

    Public Shared Sub WriteLanguageFile(dir As String, language As String, fileName As String, ParamArray lines As String())
        Dim folder As String = Path.Combine(dir, "languages", language)
        Directory.CreateDirectory(folder)
        File.WriteAllLines(Path.Combine(folder, fileName), lines)
    End Sub
End Class

''' <summary>Puts the suite's registry values back as they were before each test of the class, so that
''' an install folder of one test is not the one the next test class's program reads.</summary>
<AttributeUsage(AttributeTargets.Class Or AttributeTargets.Method)>
Public Class KeepsInstallValuesAttribute
    Inherits BeforeAfterTestAttribute

    Private ReadOnly m_values As New Dictionary(Of RegistryKey, Dictionary(Of String, Object))

    Public Overrides Sub Before(methodUnderTest As MethodInfo)
        ' both hives: BackupCenter reads the language from HKLM first, where the settings dialog writes it too
        For Each hive As RegistryKey In {Registry.CurrentUser, Registry.LocalMachine}
            Dim values As New Dictionary(Of String, Object)
            Using regKey As RegistryKey = hive.CreateSubKey(InstallDir.Key)
                For Each name As String In regKey.GetValueNames()
                    values(name) = regKey.GetValue(name)
                Next
            End Using
            m_values(hive) = values
        Next
    End Sub

    Public Overrides Sub After(methodUnderTest As MethodInfo)
        For Each hive As KeyValuePair(Of RegistryKey, Dictionary(Of String, Object)) In m_values
            Using regKey As RegistryKey = hive.Key.CreateSubKey(InstallDir.Key)
                For Each name As String In regKey.GetValueNames()
                    If Not hive.Value.ContainsKey(name) Then regKey.DeleteValue(name, False)
                Next
                For Each pair As KeyValuePair(Of String, Object) In hive.Value
                    regKey.SetValue(pair.Key, pair.Value)
                Next
            End Using
        Next
    End Sub
End Class
