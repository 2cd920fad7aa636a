<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' A Main window, shown as the program shows it, against the stand-in game server of stubs/ on a
''' free loopback port, in a temporary working folder that holds the .dat files.
''' </summary>
Public Class Harness
    Implements IDisposable

    Public Const Players As String =
        "0 12 40 Big Al 127.0.0.1:28960 1201 25000 american_army german_panzer" & vbLf &
        "1 3 120 Sniper 127.0.0.2:28960 1202 5000 allied_sas german_wehrmacht" & vbLf

    ''' <summary>The same two after Big Al left client 0 and rejoined as client 2, so IDs and rows differ.</summary>
    Public Const Rejoined As String =
        "1 3 120 Sniper 127.0.0.2:28960 1202 5000 allied_sas german_wehrmacht" & vbLf &
        "2 12 40 Big Al 127.0.0.1:28960 1201 25000 american_army german_panzer" & vbLf

    Public ReadOnly Form As New GameServerCommandTools.Main()
    Public ReadOnly Folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
    Public ReadOnly PlayersFile As String = Path.Combine(Folder, "players.txt")
    Public ReadOnly Server As RconServer
    Private ReadOnly startFolder As String = Environment.CurrentDirectory

    Public Sub New()
        Directory.CreateDirectory(Folder)
        Environment.CurrentDirectory = Folder
        File.WriteAllText(PlayersFile, Players)
        Server = New RconServer(0, "secret", PlayersFile)
        Dim serving As New Thread(AddressOf Server.Run)
        serving.IsBackground = True
        serving.Start()
        Form.Show()
        Find(Of TextBox)("txtGameServerIP").Text = "127.0.0.1"
        Find(Of TextBox)("txtport").Text = Server.Port.ToString()
        Find(Of TextBox)("txtRconPassword").Text = "secret"
        Find(Of TextBox)("txtmaxping").Text = "500"
    End Sub

    Public Function Find(Of T As Control)(ByVal name As String) As T
        Return CType(Form.Controls.Find(name, True)(0), T)
    End Function

    Public Function Text(ByVal name As String) As String
        Return Find(Of Control)(name).Text
    End Function

    Public Sub Click(ByVal name As String)
        Find(Of Button)(name).PerformClick()
    End Sub

    Public Function Member(ByVal name As String) As Object
        Return GetType(GameServerCommandTools.Main).GetProperty(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(Form)
    End Function

    Public Function Timer(ByVal name As String) As Windows.Forms.Timer
        Return CType(Member(name), Windows.Forms.Timer)
    End Function

    ''' <summary>Raises the timer's Tick event, as its interval does.</summary>
    Public Sub Tick(ByVal name As String)
        GetType(Windows.Forms.Timer).GetMethod("OnTick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Timer(name), New Object() {EventArgs.Empty})
    End Sub

    ''' <summary>Clicks Start, then stops the four timers so that only the test ticks them.</summary>
    Public Sub Start()
        Click("btnStart")
        For Each name As String In New String() {"Timer1", "Timer2", "Timer3", "Timer4"}
            Timer(name).Enabled = False
        Next
    End Sub

    Public Function Jobs() As String()
        Return Find(Of ListBox)("lsttodojobs").Items.Cast(Of Object)().Select(Function(j) j.ToString()).ToArray()
    End Function

    Public Function Cell(ByVal grid As String, ByVal row As Integer, ByVal column As Integer) As String
        Return Find(Of DataGridView)(grid).Rows(row).Cells(column).Value.ToString()
    End Function

    ''' <summary>Runs the form's queued calls until the condition holds, 5 s at most.</summary>
    Public Sub WaitFor(ByVal condition As Func(Of Boolean))
        Dim until As Date = Date.Now.AddSeconds(5)
        Do Until condition() OrElse Date.Now > until
            Application.DoEvents()
            Thread.Sleep(20)
        Loop
        Assert.True(condition())
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Form.Close()
        Server.Stop()
        Environment.CurrentDirectory = startFolder
        Directory.Delete(Folder, True)
    End Sub
End Class
