Namespace My

    'The start: My.Application runs Main as the main form; closing Main ends the program.
    Partial Friend Class MyApplication

        <Global.System.Diagnostics.DebuggerStepThroughAttribute()> _
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.GameServerCommandTools.Main
        End Sub
    End Class

End Namespace
