' Reports whether the internet can be reached by opening a public web page.
Imports System.Net
Public Class cNetworkUtilities

    Public Shared Function CheckForInternetConnection() As Boolean
        Try
            Using client As WebClient = New WebClient()
                ' Any exception, such as a name lookup or timeout failure, yields False; the
                ' stream is closed unread.
                Using stream As System.IO.Stream = client.OpenRead("http://www.google.com")
                    Return True
                End Using
            End Using
        Catch
            Return False
        End Try
    End Function

End Class
