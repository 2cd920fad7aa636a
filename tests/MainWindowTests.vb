''' <summary>
''' Runs the program's own entry point on a separate STA thread to check the Main window's title,
''' its icons and the tray menu's Quit, and uses Harness to raise a double-click on the tray icon.
''' Both tests reach the private NotifyIcon1 property through reflection. In the first test the
''' window belongs to the other thread, so every read of it and the Quit click go through Invoke.
''' </summary>
Public Class MainWindowTests

    <Fact>
    Public Sub TheProgramOpensMainWithItsIconAndQuitInTheTrayMenuClosesItAndDisposesTheTrayIcon()
        Dim program As Assembly = GetType(GameServerCommandTools.Main).Assembly
        Dim running As New Thread(Sub() program.EntryPoint.Invoke(Nothing, New Object() {New String() {}}))
        running.SetApartmentState(ApartmentState.STA)
        running.Start()
        Dim until As Date = Date.Now.AddSeconds(20)
        Dim main As Form = Nothing
        Do While main Is Nothing AndAlso Date.Now < until
            Thread.Sleep(100)
            main = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) TypeOf f Is GameServerCommandTools.Main AndAlso f.Visible)
        Loop

        Assert.NotNull(main)
        Assert.Equal("GameServer Command Tools", CStr(main.Invoke(Function() main.Text)))
        Assert.NotNull(main.Icon)
        Dim tray As NotifyIcon = CType(GetType(GameServerCommandTools.Main).GetProperty("NotifyIcon1", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(main), NotifyIcon)
        Assert.NotNull(tray.Icon)
        main.Invoke(Sub() tray.ContextMenuStrip.Items("QuitToolStripMenuItem").PerformClick())
        ' Quit must end that thread's message loop within 10 seconds. A null tray icon afterwards
        ' is what this test accepts as proof that the tray icon was disposed.
        Assert.True(running.Join(10000))
        Assert.Null(tray.Icon)
    End Sub

    <Fact>
    Public Sub DoubleClickOnTheTrayIconShowsTheWindow()
        Using h As New Harness()
            h.Form.Hide()
            Dim tray As NotifyIcon = CType(h.Member("NotifyIcon1"), NotifyIcon)
            ' NotifyIcon has no public way to raise a double-click, so its protected
            ' OnMouseDoubleClick is invoked with a two-click left-button event.
            GetType(NotifyIcon).GetMethod("OnMouseDoubleClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(tray, New Object() {New MouseEventArgs(MouseButtons.Left, 2, 0, 0, 0)})
            Assert.True(h.Form.Visible)
        End Using
    End Sub

End Class
