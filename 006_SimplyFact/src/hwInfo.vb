Imports System.IO
Imports System.Management
Imports System.Security.Cryptography
Imports System.Text

''' <summary>
''' Hardware information of this machine. GetProcessorId is the processor id that the registration
''' hash (cEncrypt / EncryptClass) and the update and registration requests carry. Built into
''' SimplyFact and, linked, into SimplyFactUpdater.
''' </summary>
Public Class hwInfo

    ''' <summary>
    ''' WMI's Win32_Processor.ProcessorId of the first processor. Where WMI is not there (Mono's
    ''' System.Management throws), a value derived from the processor description in /proc/cpuinfo
    ''' (or, lacking that, from the machine name), so every call on this machine gives the same id.
    ''' </summary>
    Public Shared Function GetProcessorId() As String
        Try
            Using searcher As New ManagementObjectSearcher("SELECT ProcessorId FROM Win32_Processor")
                For Each mo As ManagementObject In searcher.Get()
                    If mo("ProcessorId") IsNot Nothing Then Return mo("ProcessorId").ToString
                Next
            End Using
        Catch ex As Exception
        End Try

        Dim description As New StringBuilder
        Try
            ' The first processor's lines that name the processor; lines that change while it runs
            ' (clock speed, bogomips) are left out.
            For Each line As String In File.ReadAllLines("/proc/cpuinfo")
                If line.Trim = "" Then Exit For
                Dim name As String = line.Split(":"c)(0).Trim.ToLower
                If name = "vendor_id" OrElse name = "cpu family" OrElse name = "model" OrElse name = "model name" OrElse name = "stepping" _
                   OrElse name = "cpu implementer" OrElse name = "cpu architecture" OrElse name = "cpu variant" OrElse name = "cpu part" OrElse name = "cpu revision" Then
                    description.AppendLine(line.Trim)
                End If
            Next
        Catch ex As Exception
        End Try
        If description.Length = 0 Then description.Append(Environment.MachineName)

        Using md5 As New MD5CryptoServiceProvider()
            Dim hash() As Byte = md5.ComputeHash(Encoding.UTF8.GetBytes(description.ToString))
            ' 16 hex digits, the length of a WMI ProcessorId.
            Return BitConverter.ToString(hash, 0, 8).Replace("-", "")
        End Using
    End Function

End Class
