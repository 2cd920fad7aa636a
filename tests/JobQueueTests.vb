''' <summary>The "To Do Jobs" queue, the buttons that fill it, Timer2_Tick that sends it, and Rcon Command.</summary>
Public Class JobQueueTests

    ''' <summary>
    ''' Expects each button to append its job in click order: txtAdmin's name goes into the Say job,
    ''' the gametype text goes in as typed, and the map job starts with a space. Deleting index 1
    ''' must remove only "Serverinfo".
    ''' </summary>
    <Fact>
    Public Sub TheButtonsQueueTheirJobsAndDeleteRemovesTheSelectedOne()
        Using h As New Harness()
            h.Click("btnrestart")
            h.Click("btnserverinfo")
            h.Click("btnkickall")
            h.Find(Of TextBox)("txtAdmin").Text = "Bob"
            h.Find(Of TextBox)("txtmessage").Text = "hello"
            h.Click("Button3")
            h.Find(Of ComboBox)("chgametype").Text = "g_gametype 3"
            h.Click("btnchange")
            h.Find(Of ComboBox)("chmapchange").Text = "dm/mohdm2"
            h.Click("btnmapchange")

            Assert.Equal({"RESTART", "Serverinfo", "Kick all", "Say GSCE - ADMIN: [ Bob ]: hello", "g_gametype 3", " map dm/mohdm2"}, h.Jobs())
            h.Find(Of ListBox)("lsttodojobs").SelectedIndex = 1
            h.Click("btndontdothisaction")
            Assert.Equal({"RESTART", "Kick all", "Say GSCE - ADMIN: [ Bob ]: hello", "g_gametype 3", " map dm/mohdm2"}, h.Jobs())
        End Using
    End Sub

    <Fact>
    Public Sub EachTickSendsTheFirstJobShowsTheReplyAndRemovesIt()
        Using h As New Harness()
            h.Find(Of ComboBox)("chmapchange").Text = "dm/mohdm2"
            h.Click("btnmapchange")
            h.Click("btnkickall")
            ' One tick sends only the first job, so the map reply must show in txtNotifie with
            ' CRLF line ends while "Kick all" stays queued.
            h.Tick("Timer2")

            Assert.Equal({"Kick all"}, h.Jobs())
            Assert.Contains("Changing map to dm/mohdm2" & vbCrLf, h.Text("txtNotifie"))
            ' The server parses "Kick all" as kick with the argument all and deletes both rows
            ' from the players file, so the next poll must find an empty grid.
            h.Tick("Timer2")
            Assert.Empty(h.Jobs())
            Assert.Contains("Sniper was kicked", h.Text("txtNotifie"))
            h.Tick("Timer1")
            Assert.Equal(0, h.Find(Of DataGridView)("DataGridView1").Rows.Count)
            Assert.Equal("dm/mohdm2" & vbCr, CType(h.Member("ToolStripStatusLabel7"), ToolStripItem).Text)
        End Using
    End Sub

    <Fact>
    Public Sub WithNoServerTheJobStaysAndTheLogSaysItRetries()
        Using h As New Harness()
            h.Server.Stop()
            h.Click("btnrestart")
            ' With the server socket closed, no reply arrives and the send throws. The job must
            ' stay queued, and txtNotifie must hold only the retry text.
            h.Tick("Timer2")

            Assert.Equal({"RESTART"}, h.Jobs())
            Assert.Equal("Error sending job..retry in seconds...", h.Text("txtNotifie"))
        End Using
    End Sub

    <Fact>
    Public Sub RconCommandSendsAtOnceAndShowsTheReply()
        Using h As New Harness()
            h.Find(Of TextBox)("TextBox1").Text = "say hi all"
            h.Click("btnsend")

            ' The four 0xFF header bytes decode as "????" in ASCII. CRs are turned into LFs so the
            ' check does not depend on line ends, and btnsend must bypass the queue.
            Assert.Equal("????print" & vbLf & "console: hi all" & vbLf, h.Text("txtNotifie").Replace(vbCr, vbLf))
            Assert.Empty(h.Jobs())
        End Using
    End Sub

End Class
