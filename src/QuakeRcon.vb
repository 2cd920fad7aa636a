Namespace QuakeRcon

    ''' <summary>
    ''' Remote console client for a Quake-3-style game server over UDP.
    ''' </summary>
    Public Class RCON

        ''' <summary>
        ''' Sends one datagram of four 0xFF bytes, the byte 0x02, then "rcon password command", and
        ''' returns the reply datagram decoded as ASCII, so its 0xFF header reads "????". Throws
        ''' when no reply comes within 3 seconds.
        ''' </summary>
        Public Function sendCommand(ByVal command As String, ByVal ip As String, ByVal password As String, ByVal port As Integer) As String
            Dim text() As Byte = Encoding.ASCII.GetBytes("rcon " & password & " " & command)
            Dim request(text.Length + 4) As Byte
            For i As Integer = 0 To 3
                request(i) = &HFF
            Next
            request(4) = &H2
            text.CopyTo(request, 5)

            Using client As New UdpClient()
                client.Client.ReceiveTimeout = 3000
                client.Connect(ip, port)
                client.Send(request, request.Length)
                Dim from As IPEndPoint = Nothing
                Return Encoding.ASCII.GetString(client.Receive(from))
            End Using
        End Function

    End Class

End Namespace
