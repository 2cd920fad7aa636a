' Runs an admin console for a game server over RCON. Timer1 polls STATUS and splits each player
' line into parallel arrays. It reports leaves and renames against the grid from the previous
' poll, queues high-ping and ban kicks, then rebuilds the grid and the ping, player count and map
' labels. Most commands are not sent at once but added to lsttodojobs, which Timer2 drains one
' item per tick, removing an item only after its send returns. Timer3 queues lines from
' Message.dat in turn, and Timer4 loads the ban list, kept as three line-aligned files, into a
' second grid. btnStart_Click must run first: it sets and enables the timers and reads slots and
' hostname into shared Variabelen fields.
Imports System.Threading
Imports System.IO

Public Class Main

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        'readban file
        On Error Resume Next
        Dim bannedips() As String = {}
        ' When IP.dat cannot be read the failed assignment is skipped and bannedips stays the
        ' empty array, so its UBound is -1 and the ban loop below runs zero times.
        bannedips = File.ReadAllLines("IP.dat")
        'rcon bestuurd
        Dim RCON As New QuakeRcon.RCON
        'Call the RCON class... and place everything in var
        Dim outputstring As String = RCON.sendCommand("STATUS", txtGameServerIP.Text, txtRconPassword.Text, txtport.Text)
        'filter dubbel spaties
        outputstring = outputstring.Replace("  ", " ")
        'nieuwestatus new space
        Dim nieuwestatus() As String
        ' Splits on line feed only, so a carriage return, if the reply has one, stays at the end
        ' of its piece.
        nieuwestatus = outputstring.Split(New Char() {vbLf})

        ' Treats five pieces of the reply as non-player lines; j sizes the arrays and is later
        ' shown as the player count. Example: a reply of 9 pieces has UBound 8, so j is 3 and each
        ' array gets indices 0 to 3.
        Dim j As Integer = UBound(nieuwestatus) - 5

        ' These five arrays are parallel: index cntr holds the number, score, ping, IP column
        ' value and name of one player line.
        Dim spelernummer(j) As String
        Dim spelerscore(j) As String
        Dim spelerping(j) As String
        Dim spelerip(j) As String
        Dim spelernaam(j) As String

        ' Next free slot in the player arrays; it moves only for lines that pass the header
        ' filter.
        Dim cntr As Integer = 0
        For y As Integer = 0 To nieuwestatus.GetUpperBound(0)
            ' Header pieces are recognised by their prefix alone; every other piece is parsed as a
            ' player line.
            If nieuwestatus(y).StartsWith("????") = True _
                        Or _
                        nieuwestatus(y).StartsWith("map:") = True _
                        Or _
                        nieuwestatus(y).StartsWith("num") = True _
                        Or _
                        nieuwestatus(y).StartsWith("---") = True _
                        Then
                'do nothing
            Else

                Dim i As Integer = 0
                Dim res As String = nieuwestatus(y)
                ' Collapses every run of spaces to one. When positions i and i+1 are both spaces,
                ' the one at i is dropped and i is stepped back, so the same position is tested
                ' again. Example: "3   10" becomes "3 10". The loop stops one short of the end
                ' because it reads res(i + 1).
                Do

                    If res(i) = " " And res(i + 1) = " " Then

                        res = res.Substring(0, i) & res.Substring(i + 1)
                        ' Together with the increment below this leaves i unchanged, which is what
                        ' lets runs of three or more spaces shrink fully.
                        i = i - 1

                    End If
                    i = i + 1
                Loop While i < res.Length - 1
                ' Drops the single leading or trailing space that the collapse can leave.
                res = res.Trim(" "c)
                nieuwestatus(y) = res
                ' Fields are picked by how many spaces precede them: the first goes to spelernummer,
                ' the second to spelerscore and the third to spelerping. The loop stops at the fourth
                ' space, so einder then marks where the name starts.
                Dim beginpositie As Integer = 1
                ' Start index of the field being cut; after the loop it is where the name begins.
                Dim einder As Integer = 0
                ' Example: for "3 10 50 Big Al ..." the cuts are "3", "10" and "50", and the
                ' fourth space ends the loop with einder at 8, the B of Big.
                For x As Integer = 0 To nieuwestatus(y).Length - 1

                    If nieuwestatus(y)(x) = " " Then

                        Select Case beginpositie
                            Case 1
                                ' Takes the text from the previous field start up to, but not
                                ' including, this space.
                                spelernummer(cntr) = nieuwestatus(y).Substring(einder, x - einder)
                            Case 2
                                spelerscore(cntr) = nieuwestatus(y).Substring(einder, x - einder)
                            Case 3
                                spelerping(cntr) = nieuwestatus(y).Substring(einder, x - einder)
                            Case 4
                                Exit For
                        End Select

                        ' Moves the field start past the space just handled.
                        einder = x + 1
                        beginpositie += 1

                    End If

                Next

                ' The start of the name is kept here because einder is reused as the end index for
                ' the right-to-left scan.
                Dim naamstart As Integer = einder
                einder = nieuwestatus(y).Length - 1
                beginpositie = 1
                ' Scans the line from the right. The field after the third space from the end
                ' becomes spelerip. At the fifth space, the name is cut from naamstart up to just
                ' before the fourth space from the end, so a name with spaces stays whole.
                ' Example: "a b c Big Al d e f g" gives spelerip "e" and the name "Big Al".
                For tz As Integer = nieuwestatus(y).Length - 1 To 0 Step -1

                    If nieuwestatus(y)(tz) = " " Then
                        Select Case beginpositie
                            Case 3
                                ' Cuts from just after this space through einder, which ends at
                                ' the character before the previous space found.
                                spelerip(cntr) = nieuwestatus(y).Substring(tz + 1, (einder - tz))
                            Case 5
                                ' Only carets at the two ends are trimmed. If a line has fewer
                                ' than five spaces after the name start, this never runs and the
                                ' slot's name stays Nothing.
                                spelernaam(cntr) = nieuwestatus(y).Substring(naamstart, (einder - naamstart) + 1).Trim("^"c)
                                Exit For
                        End Select

                        ' The next field to the left ends at the character before this space.
                        einder = tz - 1
                        beginpositie += 1

                    End If

                Next
                ' Reached only for player lines, so header pieces leave no gaps in the arrays.
                cntr = cntr + 1
            End If
        Next
        ' This must run before the grid is cleared below, because it looks up each row from the
        ' last tick by its ID among the new players. The same IP column value with another name
        ' is reported as a rename. An empty name, a different value or a missing ID is reported as
        ' leaving.
        For Each rij As DataGridViewRow In DataGridView1.Rows
            ' Finds the new slot with the same ID as the old row, or -1 when no new player has it.
            Dim i As Integer = Array.IndexOf(spelernummer, rij.Cells(0).Value)
            ' AndAlso keeps spelerip(i) from being read when the ID was not found.
            If i >= 0 AndAlso spelerip(i) = rij.Cells(2).Value.ToString Then

                If spelernaam(i) = rij.Cells(1).Value.ToString Then
                Else
                    ' In VB, a string that is Nothing compares equal to "", so a slot whose name
                    ' was never cut is also reported as leaving.
                    If spelernaam(i) = "" Then
                        txtNotifie.Text = txtNotifie.Text & rij.Cells(1).Value.ToString & " has left the server ! " & vbCr
                    Else
                        txtNotifie.Text = txtNotifie.Text & rij.Cells(1).Value.ToString & " Changed his  name to " & spelernaam(i) & vbCr

                    End If
                End If
            Else
                txtNotifie.Text = txtNotifie.Text & rij.Cells(1).Value.ToString & " has left the server ! " & vbCr
            End If
        Next
        For i As Integer = 0 To UBound(spelernummer) - 1

            ' A ping reported as 999 is set to 0, so it can never exceed the maximum and trigger a
            ' kick.
            If spelerping(i) = 999 Then
                spelerping(i) = 0
            End If

            Dim maxping As Integer
            ' btnStart_Click refuses to start while txtmaxping is empty; non-numeric text makes
            ' this conversion fail, and the error is skipped.
            maxping = txtmaxping.Text

            ' An empty or unset ping string equals Nothing, so such slots are never compared
            ' against the maximum.
            If spelerping(i) = Nothing Then
                'do nothing when empty because of bot
            Else

                ' The string ping is converted to a number for the comparison, e.g. "120" against
                ' a maximum of 100 is true.
                If spelerping(i) > maxping Then
                    ' The box below reads these shared fields. Each highpingkick thread is handed its
                    ' own ID and name, as a second kick in the same poll overwrites the fields.
                    Variabelen.playermethighping = spelernummer(i)
                    Variabelen.playernaammethighping = spelernaam(i)

                    ' Shows the counter before this kick's thread increments it.
                    lblhighpingkicks.Text = Variabelen.highpingcounter.ToString
                    If Me.chaskfirst.Checked = True Then
                        Dim sResp As DialogResult
                        ' Answering No queues nothing; the same player is asked about again on the
                        ' next poll while the ping stays over the maximum.
                        sResp = MessageBox.Show("Player " & Variabelen.playernaammethighping & " got a too high ping!  Kick him ? yes or no ?", "Caption", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)

                        If sResp = Windows.Forms.DialogResult.Yes Then

                            ' The thread only queues jobs through AddToJob, which moves the list
                            ' change onto the UI thread.
                            Variabelen.thrd2 = New Thread(AddressOf highpingkick)
                            Variabelen.thrd2.IsBackground = True
                            Variabelen.thrd2.Start(New String() {spelernummer(i), spelernaam(i)})

                        Else
                        End If
                    Else
                        Variabelen.thrd2 = New Thread(AddressOf highpingkick)
                        Variabelen.thrd2.IsBackground = True
                        Variabelen.thrd2.Start(New String() {spelernummer(i), spelernaam(i)})
                    End If


                End If
            End If

        Next
        'Checking to do the job or not
        Dim b As Integer
        ' Every player IP is compared with every line of IP.dat. A match queues a Say and then a
        ' Clientkick, and does so again on each poll while that player is still listed.
        Dim c As Integer = 0
        For b = 0 To UBound(spelernummer) - 1
            For c = 0 To UBound(bannedips)
                If spelerip(b) = bannedips(c) Then
                    lsttodojobs.Items.Add("Say " & RconArgument(spelernaam(b)) & " Will be kicked. Reason: BANNED")
                    lsttodojobs.Items.Add("Clientkick " & spelernummer(b))
                End If
            Next
        Next

        'new data grid row
        Dim newrow As DataGridViewRow

        ' The grid is cleared only after the leave and rename check, and then refilled, so the
        ' next tick compares against this tick's players.
        DataGridView1.Rows.Clear()

        For k As Integer = 0 To UBound(spelernummer) - 1
            newrow = New DataGridViewRow
            newrow.CreateCells(DataGridView1)
            newrow.Cells(0).Value = spelernummer(k)
            newrow.Cells(1).Value = spelernaam(k)

            ' btnban_Click, the rename check above and the average below read cells by these
            ' positions.
            newrow.Cells(2).Value = spelerip(k)
            newrow.Cells(3).Value = spelerping(k)
            newrow.Cells(4).Value = spelerscore(k)
            DataGridView1.Rows.Add(newrow)

        Next

        ' Averages the Ping column. The quotient is rounded back to an
        ' Integer, so 50 + 75 over 2 rows gives 62.5, stored as 62. With no rows, 0 / 0 is NaN and
        ' the conversion raises; On Error Resume Next then leaves total at 0.
        Dim total As Integer = 0
        For Each row As DataGridViewRow In Me.DataGridView1.Rows
            total += CInt(row.Cells(3).Value)
        Next
        Dim numrows As Integer = Me.DataGridView1.Rows.Count
        total /= numrows

        lblaverageping.Text = total.ToString

        ' serverslots is filled from Serverinfo by btnStart_Click or btnrefresh_Click; before
        ' either has run it has no value from this form.
        lblplayercount.Text = j.ToString & " / " & Variabelen.serverslots
        ToolStripStatusLabel5.Text = j.ToString & " / " & Variabelen.serverslots

        ' The RichTextBox is used only to split the reply into Lines; every line starting with
        ' "map: " is appended to mapnaam.
        Dim mapnaam As New RichTextBox
        Dim rtb As New RichTextBox
        rtb.Text = outputstring

        For Each mapstring As String In rtb.Lines
            If mapstring.StartsWith("map: ") = True Then
                mapstring = mapstring.Replace("map: ", "")
                mapnaam.Text += mapstring & vbCr
            End If
        Next

        Variabelen.currentmap = mapnaam.Text
        ToolStripStatusLabel7.Text = Variabelen.currentmap
        mapnaam.Clear()


        ' Focusing the log and putting the caret at its end keeps the newest notifications in
        ' view.
        txtNotifie.Focus()
        txtNotifie.SelectionStart = txtNotifie.Text.Length
        ' The first poll comes 10000 ms after start; from then on polls are 15000 ms apart.
        Timer1.Interval = 15000
    End Sub

    ''' <summary>
    ''' Removes semicolons, carriage returns and line feeds from text placed inside a queued
    ''' command, so "Al;quit" becomes "Alquit" and a name cannot end the command early. Nothing is
    ''' returned unchanged.
    ''' </summary>
    Private Shared Function RconArgument(ByVal value As String) As String
        If value Is Nothing Then Return value
        Return value.Replace(";", "").Replace(vbCr, "").Replace(vbLf, "")
    End Function

    ''' <summary>
    ''' The player grid row whose ID column holds this client number; Nothing when no row does.
    ''' </summary>
    Private Function SpelerRij(ByVal clientnummer As String) As DataGridViewRow
        ' Returns the first row whose ID cell equals the number. The callers read .Cells from the
        ' result directly, so they expect the client number to be in the grid.
        For Each rij As DataGridViewRow In DataGridView1.Rows
            If rij.Cells(0).Value = clientnummer Then Return rij
        Next
        Return Nothing
    End Function

    Delegate Sub AddJob(ByVal sJob As String)
    ''' <summary>
    ''' Called from the highpingkick worker thread. There InvokeRequired is true, so the method
    ''' calls itself again through Invoke on the form's UI thread, where it takes the Else branch
    ''' and adds the job; Invoke waits until that add is done.
    ''' </summary>
    Private Sub AddToJob(ByVal sjob As String)

        If lsttodojobs.InvokeRequired Then
            Dim myDelegate As New AddJob(AddressOf AddToJob)
            txtNotifie.Invoke(myDelegate, New Object() {sjob})
        Else
            lsttodojobs.Items.Add(sjob)

        End If

    End Sub

    ''' <summary>
    ''' speler is the String array {ID, name} passed to Thread.Start. The say line is queued before
    ''' the kick, and Timer2 sends jobs in list order.
    ''' </summary>
    Private Sub highpingkick(ByVal speler As Object)

        AddToJob("say GSCT - Player: " & RconArgument(speler(1)) & " will be kicked for high ping ! ")
        AddToJob("Clientkick " & speler(0))

        Variabelen.playermethighping = Nothing
        Variabelen.playernaammethighping = Nothing
        ' Interlocked keeps the increment atomic because this runs on a worker thread, not the UI
        ' thread.
        Interlocked.Increment(Variabelen.highpingcounter)

    End Sub


    ''' <summary>
    ''' Requires a maximum ping, then turns the ComboBox text into the Timer3 interval in
    ''' milliseconds, e.g. "1.5 Min" gives 90000; any unlisted text gives 30000.
    ''' </summary>
    Private Sub btnStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStart.Click
        'Timer instellingen
        If txtmaxping.Text = "" Then
            MsgBox("pleas  set max ping")

        Else
            Dim speed As Integer
            ' Select Case True runs the first Case whose expression is True.
            Select Case True

                Case ComboBox1.Text = "30 Sec"
                    speed = 30000
                Case ComboBox1.Text = "1 Min"
                    speed = 60000
                Case ComboBox1.Text = "1.5 Min"
                    speed = 90000
                Case ComboBox1.Text = "2 Min"
                    speed = 120000
                Case ComboBox1.Text = "2.5 Min"
                    speed = 150000
                Case ComboBox1.Text = "3 Min"
                    speed = 180000
                Case ComboBox1.Text = "3.5 Min"
                    speed = 210000
                Case ComboBox1.Text = "4 Min"
                    speed = 240000
                Case ComboBox1.Text = "4.5 Min"
                    speed = 270000
                Case ComboBox1.Text = "5 Min"
                    speed = 300000
                Case Else
                    speed = 30000
            End Select

            Timer3.Interval = speed
            Timer3.Enabled = True
            ' The first STATUS poll comes 10 s after start, and the first ban list load 9 s after
            ' it.
            Timer1.Interval = 10000

            Timer1.Enabled = True
            Timer2.Enabled = True
            Timer4.Interval = 9000
            Timer4.Enabled = True
            Dim RCON As New QuakeRcon.RCON
            ' Sent directly, not queued, so slots and hostname are read before any timer tick.
            Dim huidigestatus As String = RCON.sendCommand("Serverinfo", txtGameServerIP.Text, txtRconPassword.Text, txtport.Text)


            Dim waarde As New RichTextBox
            Dim rtb As New RichTextBox
            rtb.Text = huidigestatus

            For Each regel As String In rtb.Lines
                ' The prefix includes the exact padding, so only a line with this spacing matches.
                ' The text after the colon, leading spaces included, is kept, and each matching
                ' line is appended with vbCr.
                If regel.StartsWith("sv_maxclients        :") = True Then
                    regel = regel.Replace("sv_maxclients        :", "")
                    waarde.Text += regel & vbCr
                End If
            Next

            Variabelen.serverslots = waarde.Text
            waarde.Clear()

            For Each regel As String In rtb.Lines
                If regel.StartsWith("sv_hostname          :") = True Then
                    regel = regel.Replace("sv_hostname          :", "")
                    waarde.Text += regel & vbCr
                End If
            Next

            Variabelen.hostname = waarde.Text
            lblhostname.Text = Variabelen.hostname
            ToolStripStatusLabel3.Text = Variabelen.hostname
            waarde.Clear()


        End If


    End Sub

    Private Sub btnstop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnstop.Click
        ' Only polling stops; Timer2 keeps sending queued jobs, and Timer3 and Timer4 keep
        ' running.
        Timer1.Enabled = False
    End Sub

    Private Sub txtserverslots_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        lblplayercount.Text = " / " & Variabelen.serverslots
    End Sub

    Private Sub btnrestart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnrestart.Click
        ' Queued as plain text; Timer2 sends it as an RCON command on a later tick.
        lsttodojobs.Items.Add("RESTART")
    End Sub

    Private Sub btnserverinfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnserverinfo.Click
        lsttodojobs.Items.Add("Serverinfo")
    End Sub

    Private Sub btnkickall_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnkickall.Click
        lsttodojobs.Items.Add("Kick all")
    End Sub

    Private Sub btnkick_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnkick.Click
        ' txtclientnumber is the client number: it picks the grid row by its ID and is sent with
        ' Clientkick.
        Dim naam As String = SpelerRij(txtclientnumber.Text).Cells(1).Value.ToString
        lsttodojobs.Items.Add("say GSCT - Player: " & RconArgument(naam) & " has been kicked ! " & "Reason: " & txtreason.Text)
        lsttodojobs.Items.Add("Clientkick " & txtclientnumber.Text)
        ' Counts kicks made with this button only; btnrefresh_Click resets it to 0.
        Variabelen.kickcounter = Variabelen.kickcounter + 1
        lblkickcount.Text = Variabelen.kickcounter.ToString
        txtNotifie.Text += "Player has been kicked ! " & vbCr

    End Sub

    Private Sub btndumpuser_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btndumpuser.Click
        'dumpuser data
        Dim naam As String = SpelerRij(txtclientnumber.Text).Cells(1).Value.ToString
        Dim RCON As New QuakeRcon.RCON
        ' Sent at once rather than queued, addressed by the player's name from the grid. Each
        ' block below pulls one field from the reply by its padded prefix.
        Dim dumpuserdata As String = RCON.sendCommand("dumpuser " & RconArgument(naam), txtGameServerIP.Text, txtRconPassword.Text, txtport.Text)

        Dim waarde As New RichTextBox
        Dim rtb As New RichTextBox
        rtb.Text = dumpuserdata

        For Each regel As String In rtb.Lines
            If regel.StartsWith("ip                   :") = True Then
                regel = regel.Replace("ip                   :", "")
                waarde.Text += regel & vbCr
            End If
        Next

        lbldumpuserip.Text = waarde.Text
        waarde.Clear()

        For Each regel As String In rtb.Lines
            If regel.StartsWith("name                 :") = True Then
                regel = regel.Replace("name                 :", "")
                waarde.Text += regel & vbCr
            End If
        Next

        lbldumpusername.Text = waarde.Text
        waarde.Clear()

        For Each regel As String In rtb.Lines
            If regel.StartsWith("dm_playermodel       :") = True Then
                regel = regel.Replace("dm_playermodel       :", "")
                waarde.Text += regel & vbCr
            End If
        Next

        lbldumpuserallies.Text = waarde.Text
        waarde.Clear()

        For Each regel As String In rtb.Lines
            If regel.StartsWith("dm_playergermanmodel :") = True Then
                regel = regel.Replace("dm_playergermanmodel :", "")
                waarde.Text += regel & vbCr
            End If
        Next

        lbldumpuseraxis.Text = waarde.Text
        waarde.Clear()

        For Each regel As String In rtb.Lines
            If regel.StartsWith("qport                :") = True Then
                regel = regel.Replace("qport                :", "")
                waarde.Text += regel & vbCr
            End If
        Next

        lbldumpuserqport.Text = waarde.Text
        waarde.Clear()

        For Each regel As String In rtb.Lines
            If regel.StartsWith("rate                 :") = True Then
                regel = regel.Replace("rate                 :", "")
                waarde.Text += regel & vbCr
            End If
        Next

        lbldumpuserrate.Text = waarde.Text
        waarde.Clear()

    End Sub

    Private Sub btnrefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnrefresh.Click

        'Update hostname
        Dim huidigestatus As String = Variabelen.rcon.sendCommand("Serverinfo", txtGameServerIP.Text, txtRconPassword.Text, txtport.Text)


        Dim waarde As New RichTextBox
        Dim rtb As New RichTextBox
        rtb.Text = huidigestatus

        For Each regel As String In rtb.Lines
            If regel.StartsWith("sv_maxclients        :") = True Then
                regel = regel.Replace("sv_maxclients        :", "")
                waarde.Text += regel & vbCr
            End If
        Next

        Variabelen.serverslots = waarde.Text
        waarde.Clear()

        For Each regel As String In rtb.Lines
            If regel.StartsWith("sv_hostname          :") = True Then
                regel = regel.Replace("sv_hostname          :", "")
                waarde.Text += regel & vbCr
            End If
        Next

        Variabelen.hostname = waarde.Text
        lblhostname.Text = Variabelen.hostname
        ToolStripStatusLabel3.Text = Variabelen.hostname
        waarde.Clear()

        ' A refresh also resets the kick and high-ping counters and their labels.
        Variabelen.kickcounter = 0
        Variabelen.highpingcounter = 0
        lblkickcount.Text = Variabelen.kickcounter.ToString
        lblhighpingkicks.Text = Variabelen.highpingcounter.ToString

    End Sub


    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        ' Sends one job per tick, always the first, so jobs go out in the order they were queued.
        If lsttodojobs.Items.Count > 0 Then
            Try
                Dim huidigestatus As String = Variabelen.rcon1.sendCommand(lsttodojobs.Items(0).ToString, txtGameServerIP.Text, txtRconPassword.Text, txtport.Text)
                ' Line feeds become CRLF so the multiline text box shows the reply's line breaks.
                huidigestatus = huidigestatus.Replace(vbLf, vbCrLf)
                txtNotifie.Text += huidigestatus & vbCr
                ' The job is removed only after sendCommand returns; if it throws, the Catch
                ' leaves it first in the list, and the next tick sends it again.
                lsttodojobs.Items.RemoveAt(0)
                lsttodojobs.Refresh()
                txtNotifie.Focus()
                txtNotifie.SelectionStart = txtNotifie.Text.Length
            Catch
                txtNotifie.Text += "Error sending job..retry in seconds..."

            End Try
        End If
    End Sub

    Private Sub btnmessagecenter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnmessagecenter.Click
        Meassage_center.Show()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' Builds the admin chat line from the admin name box and the message box.
        lsttodojobs.Items.Add("Say GSCE - ADMIN: " & "[ " & txtAdmin.Text & " ]: " & txtmessage.Text)

    End Sub

    Private Sub btnchange_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnchange.Click
        lsttodojobs.Items.Add(chgametype.Text)
    End Sub

    Private Sub btnmapchange_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnmapchange.Click
        ' Produces " map " followed by the chosen map name, leading space included.
        lsttodojobs.Items.Add(" " & "map" & " " & chmapchange.Text)
    End Sub

    Private Sub btnban_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnban.Click
        Dim fsip As FileStream
        Dim fsnaam As FileStream
        Dim fsreason As FileStream
        ' The ban is based on the grid row for the client number, so the player must be in the
        ' last poll.
        Dim rij As DataGridViewRow = SpelerRij(txtclientnumber.Text)
        Dim naam As String = rij.Cells(1).Value.ToString
        ' Cells(2) holds spelerip, the value Timer1_Tick matches against IP.dat.
        Dim playerip As String = rij.Cells(2).Value.ToString
        Dim Reason As String = txtreason.Text

        ' Each file gets one appended line, and Timer4_Tick pairs them by line index, so the three
        ' must stay aligned.
        fsip = New FileStream("IP.dat", FileMode.Append)
        Dim swip As New StreamWriter(fsip)
        swip.WriteLine(playerip)
        swip.Flush()
        swip.Close()
        fsip.Close()

        fsnaam = New FileStream("Name.dat", FileMode.Append)
        Dim swnaam As New StreamWriter(fsnaam)
        swnaam.WriteLine(naam)
        swnaam.Flush()
        swnaam.Close()
        fsnaam.Close()

        fsreason = New FileStream("Reason.dat", FileMode.Append)
        Dim swreason As New StreamWriter(fsreason)
        swreason.WriteLine(Reason)
        swreason.Flush()
        swreason.Close()
        fsreason.Close()

        ' No kick is queued here: the next Timer1 poll finds the IP in IP.dat and queues it.
        lsttodojobs.Items.Add("Say GSCE -  Player: " & RconArgument(naam) & " Has been banned from this server Reason: " & txtreason.Text & ".  For more info ask the admins")
        ' Makes Timer4 reload the ban grid about a second later instead of waiting out its
        ' 20-minute interval.
        Timer4.Interval = 1000

    End Sub

    Private Sub btnRconmanual_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        remote.Show()
    End Sub

    Private Sub btndontdothisaction_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btndontdothisaction.Click
        lsttodojobs.Items.Remove(lsttodojobs.SelectedItem)
    End Sub

    Private Sub btnsend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnsend.Click
        Dim RCON As New QuakeRcon.RCON
        Dim huidigestatus As String = RCON.sendCommand(TextBox1.Text, txtGameServerIP.Text, txtRconPassword.Text, txtport.Text)

        ' Replaces the whole log with this reply rather than appending to it.
        txtNotifie.Text = huidigestatus

    End Sub

    Private Sub QuitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles QuitToolStripMenuItem.Click
        Me.Close()
    End Sub


    Private Sub Main_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


    End Sub

    Private Sub Label27_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label27.Click

    End Sub

    Private Sub Timer3_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer3.Tick
        Dim bestaand As String
        Static j As Integer
        bestaand = "Message.dat"


        If File.Exists(bestaand) Then
            Dim x() As String

            x = File.ReadAllLines("Message.dat")
            ' An empty file queues nothing and leaves j untouched.
            If x.Length = 0 Then Exit Sub
            ' Resets j if the file got shorter since the last tick, so x(j) stays in range.
            If j > UBound(x) Then
                j = 0
            End If
            lsttodojobs.Items.Add("Say " & x(j))
            j = j + 1
            If j > UBound(x) Then
                j = 0
            End If
        Else
            ' A missing file is created empty; nothing is sent until a later tick finds lines in
            ' it.
            Variabelen.w = New IO.StreamWriter("Message.dat")
            Variabelen.w.Close()
            Me.Refresh()
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the ban grid from the three files, pairing line k of each. After a load, the next
    ''' one comes in 1200000 ms (20 minutes) unless btnban_Click shortens it.
    ''' </summary>
    Private Sub Timer4_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer4.Tick
        Dim ipbestaand As String = "IP.dat"
        Dim naambestaand As String = "Name.dat"
        Dim redenbestaand As String = "Reason.dat"

        If File.Exists(ipbestaand) And File.Exists(naambestaand) And File.Exists(redenbestaand) Then
            Dim ips() As String = File.ReadAllLines("IP.dat")
            Dim namen() As String = File.ReadAllLines("Name.dat")
            Dim redenen() As String = File.ReadAllLines("Reason.dat")
            Dim newrow As DataGridViewRow


            DataGridView2.Rows.Clear()


            ' One row per IP.dat line; Name.dat and Reason.dat are read at the same index k.
            For k As Integer = 0 To UBound(ips)
                newrow = New DataGridViewRow
                newrow.CreateCells(DataGridView2)
                newrow.Cells(0).Value = ips(k)
                newrow.Cells(1).Value = namen(k)
                newrow.Cells(2).Value = redenen(k)
                DataGridView2.Rows.Add(newrow)
            Next

            Timer4.Interval = 1200000
        Else
            ' If any of the three files is missing, all three are opened with StreamWriter, which
            ' empties existing ones. A retry follows after 1000 ms, when they all exist.
            Variabelen.w = New IO.StreamWriter("IP.dat")
            Variabelen.w.Close()
            Variabelen.w = New IO.StreamWriter("Name.dat")
            Variabelen.w.Close()
            Variabelen.w = New IO.StreamWriter("Reason.dat")
            Variabelen.w.Close()
            Me.Refresh()
            Timer4.Interval = 1000

        End If

    End Sub

    Private Sub NotifyIcon1_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles NotifyIcon1.MouseDoubleClick
        ' Double-clicking the tray icon shows the form again.
        Me.Show()
    End Sub
End Class
