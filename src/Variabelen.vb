''' <summary>
''' Values that Main shares between its handlers and the highpingkick thread.
''' </summary>
Module Variabelen
    Public playermethighping As String
    Public playernaammethighping As String
    Public serverslots As String
    Public hostname As String
    Public currentmap As String
    Public highpingcounter As Integer
    Public kickcounter As Integer
    Public thrd2 As Threading.Thread
    Public w As IO.StreamWriter
    ' btnrefresh_Click and Timer2_Tick use these without creating them.
    Public rcon As New QuakeRcon.RCON
    Public rcon1 As New QuakeRcon.RCON
End Module
