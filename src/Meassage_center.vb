''' <summary>
''' The admin's auto messages, one a line in Message.dat; Main's Timer3_Tick queues them in turn.
''' </summary>
Public Class Meassage_center

    Private Sub Meassage_center_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If File.Exists("Message.dat") Then
            txtmessages.Lines = File.ReadAllLines("Message.dat")
        End If
    End Sub

    Private Sub btnsave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnsave.Click
        File.WriteAllLines("Message.dat", txtmessages.Lines)
    End Sub

End Class
