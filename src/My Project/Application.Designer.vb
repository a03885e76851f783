Namespace My

    'The application framework's start: FrmMain is the main form, and closing it ends the program.
    Partial Friend Class MyApplication

        <Global.System.Diagnostics.DebuggerStepThroughAttribute()> _
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.TmRmd.FrmMain
        End Sub
    End Class
End Namespace
