Imports System.Net
Imports System.Net.Sockets

Namespace InternetTime

    ''' <summary>
    ''' Simple Network Time Protocol client (RFC 4330): asks one time server for its time over UDP.
    ''' Built into SimplyFact and, linked, into SimplyFactUpdater (each beside its own InternetTime enums).
    ''' </summary>
    Public Class SNTPClient
        Private m_TimeServer As String
        Private m_Port As Integer
        ' The server's 48-byte answer.
        Private m_Data(47) As Byte
        ' Start of NTP time: seconds are counted from 1 January 1900, UTC.
        Private Shared ReadOnly NtpEpoch As New DateTime(1900, 1, 1, 0, 0, 0, DateTimeKind.Utc)

        Public Sub New(ByVal host As String, Optional ByVal port As Integer = 123)
            m_TimeServer = host
            m_Port = port
        End Sub

        ''' <summary>
        ''' The time the server's clock was last set or corrected, in local time.
        ''' </summary>
        Public ReadOnly Property ReferenceTimestamp As DateTime
            Get
                Return TimestampAt(16).ToLocalTime
            End Get
        End Property

        Private ReadOnly Property Mode As _Mode
            Get
                Select Case m_Data(0) And &H7
                    Case 1 : Return _Mode.SymmetricActive
                    Case 2 : Return _Mode.SymmetricPassive
                    Case 3 : Return _Mode.Client
                    Case 4 : Return _Mode.Server
                    Case 5 : Return _Mode.Broadcast
                    Case Else : Return _Mode.Unknown
                End Select
            End Get
        End Property

        Private ReadOnly Property Stratum As _Stratum
            Get
                Select Case m_Data(1)
                    Case 0 : Return _Stratum.Unspecified
                    Case 1 : Return _Stratum.PrimaryReference
                    Case 2 To 15 : Return _Stratum.SecondaryReference
                    Case Else : Return _Stratum.Reserved
                End Select
            End Get
        End Property

        ''' <summary>
        ''' Sends one client request and reads the answer; throws when no valid answer comes within
        ''' timeOut milliseconds. With debug on, the answer is written to the debug output.
        ''' </summary>
        Public Sub Connect(ByVal timeOut As Integer, ByVal debug As Boolean)
            Dim request(47) As Byte
            ' Leap indicator 0, version 3, mode 3 (client).
            request(0) = &H1B
            Using client As New UdpClient()
                client.Client.ReceiveTimeout = timeOut
                client.Connect(m_TimeServer, m_Port)
                client.Send(request, request.Length)
                Dim remote As IPEndPoint = Nothing
                m_Data = client.Receive(remote)
            End Using
            ' Stratum 0 is a "kiss of death": the server refuses to give the time.
            If m_Data.Length < 48 OrElse Mode <> _Mode.Server OrElse Stratum = _Stratum.Unspecified Then
                Throw New Exception("No valid answer from time server " & m_TimeServer)
            End If
            If debug Then
                System.Diagnostics.Debug.WriteLine("SNTP " & m_TimeServer & ": stratum " & m_Data(1) & ", reference " & ReferenceTimestamp.ToString)
            End If
        End Sub

        ' A 64-bit NTP timestamp: 32 bits of seconds, then 32 bits of fraction of a second.
        Private Function TimestampAt(ByVal offset As Integer) As DateTime
            Dim seconds As ULong = 0
            Dim fraction As ULong = 0
            For i As Integer = 0 To 3
                seconds = (seconds << 8) Or m_Data(offset + i)
                fraction = (fraction << 8) Or m_Data(offset + 4 + i)
            Next
            Return NtpEpoch.AddSeconds(seconds).AddTicks(CLng((fraction * 10000000UL) >> 32))
        End Function
    End Class

End Namespace
