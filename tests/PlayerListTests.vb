''' <summary>Start, the poll (Timer1_Tick), and the jobs that act on the polled players.</summary>
Public Class PlayerListTests

    <Fact>
    Public Sub StartShowsHostnameAndSlotsAndStartsTheTimers()
        Using h As New Harness()
            ' "2 Min" is expected to give Timer3 an interval of 120000 ms. Stop must then disable
            ' Timer1 alone.
            h.Find(Of ComboBox)("ComboBox1").Text = "2 Min"
            h.Click("btnStart")

            Assert.Equal("Stand-in game server" & vbCr, h.Text("lblhostname"))
            Assert.True(h.Timer("Timer1").Enabled AndAlso h.Timer("Timer2").Enabled AndAlso h.Timer("Timer4").Enabled)
            Assert.True(h.Timer("Timer3").Enabled)
            Assert.Equal(120000, h.Timer("Timer3").Interval)
            h.Click("btnstop")
            Assert.False(h.Timer("Timer1").Enabled)
            Assert.True(h.Timer("Timer2").Enabled AndAlso h.Timer("Timer3").Enabled AndAlso h.Timer("Timer4").Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub APollFillsTheGridTheAveragePingThePlayerCountAndTheMap()
        Using h As New Harness()
            ' Start disables the timers again, so only the ticks below poll the server.
            h.Start()
            h.Tick("Timer1")

            Assert.Equal(2, h.Find(Of DataGridView)("DataGridView1").Rows.Count)
            ' Columns are client number, name, address, ping and score. Sniper's line "1 3 120
            ' ..." gives number 1, ping 120 and score 3.
            Assert.Equal({"1", "Sniper", "127.0.0.2:28960", "120", "3"}, Enumerable.Range(0, 5).Select(Function(c) h.Cell("DataGridView1", 1, c)))
            Assert.Equal("Big Al", h.Cell("DataGridView1", 0, 1))
            ' The average is (40 + 120) / 2 = 80. The count pairs the 2 rows with serverinfo's
            ' maxclients of 16.
            Assert.Equal("80", h.Text("lblaverageping"))
            Assert.Equal("2 / 16" & vbCr, h.Text("lblplayercount"))
            Assert.Equal("dm/mohdm1" & vbCr, CType(h.Member("ToolStripStatusLabel7"), ToolStripItem).Text)
            ' Neither ping reaches the max ping of 500, so nothing is queued.
            Assert.Empty(h.Jobs())
        End Using
    End Sub

    <Fact>
    Public Sub EachPlayerAboveMaxPingGetsHisOwnSayAndKickQueued()
        Using h As New Harness()
            h.Find(Of TextBox)("txtmaxping").Text = "100"
            ' The high-ping check runs off the UI thread, hence WaitFor. With a max of 100, only
            ' Sniper's 120 is over, so a say and "Clientkick 1" are queued.
            h.Tick("Timer1")
            h.WaitFor(Function() h.Jobs().Length = 2)

            Assert.Equal({"say GSCT - Player: Sniper will be kicked for high ping ! ", "Clientkick 1"}, h.Jobs())
            h.Find(Of TextBox)("txtmaxping").Text = "30"
            h.Tick("Timer1")
            ' At 30, both 40 and 120 are over, which adds four jobs after the two that were never
            ' sent. The order in which the players' pairs arrive is not fixed, so the test sorts
            ' them.
            h.WaitFor(Function() h.Jobs().Length = 6)
            Assert.Equal({"Clientkick 0", "Clientkick 1", "say GSCT - Player: Big Al will be kicked for high ping ! ", "say GSCT - Player: Sniper will be kicked for high ping ! "}, h.Jobs().Skip(2).OrderBy(Function(j) j))
        End Using
    End Sub

    <Fact>
    Public Sub NameChangesAndLeavesBetweenTwoPollsAreReportedWhereverThePlayersAreListed()
        Using h As New Harness()
            File.AppendAllText(h.PlayersFile, "2 7 60 Lucky 127.0.0.3:28960 1203 25000 a b" & vbLf)
            h.Tick("Timer1")
            ' This drops Big Al and Lucky, renames client 1 to a name with a space, and adds
            ' Newbie as client 3. Leaves and the rename must be logged in the first poll's row
            ' order, with no line for Newbie.
            File.WriteAllText(h.PlayersFile, "1 3 120 Sniper Wolf 127.0.0.2:28960 1202 5000 a b" & vbLf & "3 0 50 Newbie 127.0.0.9:28960 1209 25000 a b")
            h.Tick("Timer1")

            Assert.Equal("Big Al has left the server ! " & vbCr & "Sniper Changed his  name to Sniper Wolf" & vbCr & "Lucky has left the server ! " & vbCr, h.Text("txtNotifie"))
            Assert.Equal("Newbie", h.Cell("DataGridView1", 1, 1))
        End Using
    End Sub

    <Fact>
    Public Sub ABannedPlayerIsListedAndKickedByTheNextPoll()
        Using h As New Harness()
            ' In Rejoined, client 1 is Sniper in row 0 and row 1 holds Big Al, so "1" below must
            ' be matched by client number rather than by row.
            File.WriteAllText(h.PlayersFile, Harness.Rejoined)
            h.Tick("Timer4")
            h.Tick("Timer1")
            h.Find(Of TextBox)("txtclientnumber").Text = "1"
            h.Find(Of TextBox)("txtreason").Text = "cheating"
            h.Click("btnban")

            ' A ban appends one line to each of three parallel files: address, name and reason.
            Assert.Equal({"127.0.0.2:28960"}, File.ReadAllLines("IP.dat"))
            Assert.Equal({"Sniper"}, File.ReadAllLines("Name.dat"))
            Assert.Equal({"cheating"}, File.ReadAllLines("Reason.dat"))
            Assert.Equal({"Say GSCE -  Player: Sniper Has been banned from this server Reason: cheating.  For more info ask the admins"}, h.Jobs())
            h.Tick("Timer4")
            Assert.Equal({"127.0.0.2:28960", "Sniper", "cheating"}, Enumerable.Range(0, 3).Select(Function(c) h.Cell("DataGridView2", 0, c)))
            h.Tick("Timer1")
            ' The next poll finds Sniper's address in the ban list. Skip(1) passes over the ban
            ' announcement.
            Assert.Equal({"Say Sniper Will be kicked. Reason: BANNED", "Clientkick 1"}, h.Jobs().Skip(1))
        End Using
    End Sub

    <Fact>
    Public Sub WithTheBanFilesMissingTheBanListCreatesThemAndNoOneIsKicked()
        Using h As New Harness()
            h.Tick("Timer1")
            Assert.Empty(h.Jobs())
            ' With no ban files, the poll kicks no one and the first Timer4 tick must create all
            ' three files empty. 1200000 ms is 20 minutes.
            h.Tick("Timer4")

            Assert.All({"IP.dat", "Name.dat", "Reason.dat"}, Sub(f) Assert.Equal(0L, New FileInfo(f).Length))
            h.Tick("Timer4")
            Assert.Equal(0, h.Find(Of DataGridView)("DataGridView2").Rows.Count)
            Assert.Equal(1200000, h.Timer("Timer4").Interval)
        End Using
    End Sub

    <Fact>
    Public Sub KickQueuesASayAndTheKickAndCountsIt()
        Using h As New Harness()
            File.WriteAllText(h.PlayersFile, Harness.Rejoined)
            h.Tick("Timer1")
            ' Refresh runs first, so the kick count starts from zero before the kick.
            h.Click("btnrefresh")
            h.Find(Of TextBox)("txtclientnumber").Text = "1"
            h.Find(Of TextBox)("txtreason").Text = "camping"
            h.Click("btnkick")

            Assert.Equal({"say GSCT - Player: Sniper has been kicked ! Reason: camping", "Clientkick 1"}, h.Jobs())
            Assert.Equal("1", h.Text("lblkickcount"))
            Assert.Contains("Player has been kicked !", h.Text("txtNotifie"))
        End Using
    End Sub

    <Fact>
    Public Sub DumpuserShowsThePlayersDetails()
        Using h As New Harness()
            File.WriteAllText(h.PlayersFile, Harness.Rejoined)
            h.Tick("Timer1")
            ' Client 2 is Big Al in row 1 of Rejoined. The labels end in CR, which the check
            ' trims.
            h.Find(Of TextBox)("txtclientnumber").Text = "2"
            h.Click("btndumpuser")

            Assert.Equal({"Big Al", "127.0.0.1:28960", "1201", "25000", "american_army", "german_panzer"},
                         {"lbldumpusername", "lbldumpuserip", "lbldumpuserqport", "lbldumpuserrate", "lbldumpuserallies", "lbldumpuseraxis"}.Select(Function(l) h.Text(l).TrimEnd(vbCr)))
        End Using
    End Sub

    <Fact>
    Public Sub RefreshReadsServerinfoAgainAndResetsTheCounts()
        Using h As New Harness()
            h.Tick("Timer1")
            h.Find(Of TextBox)("txtclientnumber").Text = "0"
            h.Click("btnkick")
            ' Refresh must re-read serverinfo and set both the kick count and the high-ping kick
            ' count back to 0.
            h.Click("btnrefresh")

            Assert.Equal("Stand-in game server" & vbCr, h.Text("lblhostname"))
            Assert.Equal("0", h.Text("lblkickcount"))
            Assert.Equal("0", h.Text("lblhighpingkicks"))
        End Using
    End Sub

End Class
