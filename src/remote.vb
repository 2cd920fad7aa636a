''' <summary>
''' The form that btnRconmanual_Click shows. No control is wired to that handler.
''' </summary>
Public Class remote
    Inherits System.Windows.Forms.Form
End Class
