Namespace My

    Partial Friend Class MyApplication

        ' The main form is the default instance Form1, the one that NotchSettings moves.
        <Global.System.Diagnostics.DebuggerStepThroughAttribute()> _
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.NotchBook.Form1
        End Sub
    End Class

End Namespace
