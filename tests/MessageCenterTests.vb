''' <summary>MessageCenter (Meassage_center) and the auto messages of Timer3_Tick.</summary>
Public Class MessageCenterTests

    <Fact>
    Public Sub SavedMessagesAreQueuedInTurnWrappingRound()
        Using h As New Harness()
            ' The old file is written before the center opens so that its Load can be seen reading
            ' it. The relative path works because Harness made the temporary folder the working
            ' directory.
            File.WriteAllLines("Message.dat", {"old"})
            h.Click("btnmessagecenter")
            Dim center As Form = Application.OpenForms("Meassage_center")
            Dim box As TextBox = CType(center.Controls("txtmessages"), TextBox)
            Assert.Equal({"old"}, box.Lines)
            box.Lines = {"Welcome", "No camping"}
            CType(center.Controls("btnsave"), Button).PerformClick()
            center.Close()
            ' With two saved lines, the third tick must wrap back to the first line.
            For i As Integer = 1 To 3
                h.Tick("Timer3")
            Next

            Assert.Equal({"Say Welcome", "Say No camping", "Say Welcome"}, h.Jobs())
        End Using
    End Sub

    <Fact>
    Public Sub WithNoMessageFileATickCreatesItAndNoTickQueuesAnything()
        Using h As New Harness()
            ' The first tick must create Message.dat. The second tick then finds the file empty
            ' and queues nothing.
            h.Tick("Timer3")
            Assert.True(File.Exists("Message.dat"))
            h.Tick("Timer3")

            Assert.Empty(h.Jobs())
        End Using
    End Sub

End Class
