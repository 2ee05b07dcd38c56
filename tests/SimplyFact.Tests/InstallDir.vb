Imports System.IO
Imports Microsoft.Win32

''' <summary>A fresh install folder, registered as the suite's InstallPath the way the installer did.</summary>
Public Class InstallDir
    Public Shared Function Create() As String
        Dim dir As String = Path.Combine(Path.GetTempPath(), "sf_" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(dir)
        Using key As RegistryKey = Registry.CurrentUser.CreateSubKey("Software\Bumper.be\SimplyFact")
            key.SetValue("InstallPath", dir)
        End Using
        Return dir
    End Function

    Public Shared Sub WriteLanguageFile(dir As String, language As String, fileName As String, ParamArray lines As String())
        Dim folder As String = Path.Combine(dir, "languages", language)
        Directory.CreateDirectory(folder)
        File.WriteAllLines(Path.Combine(folder, fileName), lines)
    End Sub
End Class
