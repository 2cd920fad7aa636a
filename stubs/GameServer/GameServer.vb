' STAND-IN for the game server, which is not rebuilt here. It answers the Quake-3-style rcon
' datagrams that GameServer Command Tools sends, on 127.0.0.1, from a players file that it reads
' on every request. Start: GameServer.exe <port> <rcon password> <players file>
' A players file line: num score ping name address qport rate alliedmodel axismodel (the name
' may hold spaces). Kicks remove lines from it.

Public Module Program
    Public Sub Main(ByVal args() As String)
        Dim server As New RconServer(CInt(args(0)), args(1), args(2))
        Console.WriteLine("Stand-in game server on 127.0.0.1:" & server.Port)
        server.Run()
    End Sub
End Module

Public Class RconServer
    Private ReadOnly socket As UdpClient
    Private ReadOnly password As String
    Private ReadOnly playersFile As String
    Private map As String = "dm/mohdm1"
    Private gametype As String = "1"

    ''' <summary>Port 0 takes a free one; Port tells which.</summary>
    Public Sub New(ByVal port As Integer, ByVal password As String, ByVal playersFile As String)
        socket = New UdpClient(New IPEndPoint(IPAddress.Loopback, port))
        Me.password = password
        Me.playersFile = playersFile
    End Sub

    Public ReadOnly Property Port As Integer
        Get
            Return CType(socket.Client.LocalEndPoint, IPEndPoint).Port
        End Get
    End Property

    ''' <summary>Answers datagrams until [Stop] closes the socket.</summary>
    Public Sub Run()
        Do
            Dim client As IPEndPoint = Nothing
            Dim request() As Byte
            Try
                request = socket.Receive(client)
            Catch ex As SocketException When ex.SocketErrorCode = SocketError.ConnectionReset
                Continue Do
            Catch
                Return
            End Try
            If request.Length < 5 Then Continue Do
            Dim reply() As Byte = Encoding.ASCII.GetBytes("xxxxprint" & vbLf & Answer(Encoding.ASCII.GetString(request, 5, request.Length - 5)))
            For i As Integer = 0 To 3
                reply(i) = &HFF
            Next
            socket.Send(reply, reply.Length, client)
        Loop
    End Sub

    Public Sub [Stop]()
        socket.Close()
    End Sub

    ''' <summary>The text of the reply to "rcon password command".</summary>
    Private Function Answer(ByVal request As String) As String
        Dim parts() As String = request.Split(New Char() {" "c}, 3)
        If parts.Length < 3 OrElse parts(0) <> "rcon" OrElse parts(1) <> password Then Return "Bad rconpassword." & vbLf
        Dim command As String = parts(2).TrimStart(" "c)
        Dim space As Integer = command.IndexOf(" "c)
        Dim word As String = If(space < 0, command, command.Substring(0, space)).ToLowerInvariant()
        Dim argument As String = If(space < 0, "", command.Substring(space + 1).Trim())
        Dim players As List(Of String()) = ReadPlayers()
        Dim text As New StringBuilder

        Select Case word
            Case "status"
                text.Append("map: " & map & vbLf)
                text.Append("num score ping name lastmsg address qport rate" & vbLf)
                text.Append("--- ----- ---- --------------- ------- --------------------- ----- -----" & vbLf)
                For Each p As String() In players
                    ' The lastmsg column is always 0, and score and ping are copied from the
                    ' players file, so they never change between requests; a real server reports
                    ' live values for each client.
                    text.Append(String.Join(" ", p(0), p(1), p(2), p(3), "0", p(4), p(5), p(6)) & vbLf)
                Next
                text.Append(vbLf)
            Case "serverinfo"
                ' The hostname and maxclients are fixed here, unlike a real server, which reports
                ' whatever values it is configured with.
                text.Append(Line("sv_hostname", "Stand-in game server"))
                text.Append(Line("sv_maxclients", "16"))
                text.Append(Line("mapname", map))
                text.Append(Line("g_gametype", gametype))
            Case "dumpuser"
                Dim player As String() = players.Find(Function(p) p(3) = argument)
                If player Is Nothing Then Return "User " & argument & " is not on the server" & vbLf
                text.Append(Line("name", player(3)))
                text.Append(Line("ip", player(4)))
                text.Append(Line("qport", player(5)))
                text.Append(Line("rate", player(6)))
                text.Append(Line("dm_playermodel", player(7)))
                text.Append(Line("dm_playergermanmodel", player(8)))
            Case "clientkick", "kick"
                If word = "kick" AndAlso argument.ToLowerInvariant() <> "all" Then Return "Unknown command """ & word & """" & vbLf
                For Each p As String() In players.FindAll(Function(q) word = "kick" OrElse q(0) = argument)
                    text.Append(p(3) & " was kicked" & vbLf)
                    players.Remove(p)
                Next
                If text.Length = 0 Then Return "Bad client slot: " & argument & vbLf
                WritePlayers(players)
            Case "say"
                text.Append("console: " & argument & vbLf)
            Case "map"
                ' Only the name is stored and the reply is given; no map is loaded or checked,
                ' whereas a real server loads the map.
                map = argument
                text.Append("Changing map to " & map & vbLf)
            Case "g_gametype"
                If argument <> "" Then gametype = argument
                text.Append("""g_gametype"" is:""" & gametype & """" & vbLf)
            Case "restart"
                ' Only the message is returned; a real server actually restarts the map.
                text.Append("Restarting map " & map & vbLf)
            Case Else
                Return "Unknown command """ & word & """" & vbLf
        End Select
        Return text.ToString()
    End Function

    ''' <summary>A key padded with spaces to 21 characters, ':' and the value.</summary>
    Private Shared Function Line(ByVal key As String, ByVal value As String) As String
        Return key.PadRight(21) & ":" & value & vbLf
    End Function

    ''' <summary>Each player as num, score, ping, name, address, qport, rate, allied, axis.</summary>
    Private Function ReadPlayers() As List(Of String())
        Dim players As New List(Of String())
        If Not File.Exists(playersFile) Then Return players
        For Each row As String In File.ReadAllLines(playersFile)
            Dim f() As String = row.Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries)
            If f.Length < 9 Then Continue For
            Dim name As String = String.Join(" ", f, 3, f.Length - 8)
            players.Add(New String() {f(0), f(1), f(2), name, f(f.Length - 5), f(f.Length - 4), f(f.Length - 3), f(f.Length - 2), f(f.Length - 1)})
        Next
        Return players
    End Function

    Private Sub WritePlayers(ByVal players As List(Of String()))
        File.WriteAllLines(playersFile, players.ConvertAll(Function(p) String.Join(" ", p)).ToArray())
    End Sub
End Class
