Namespace My

    'The program's start: My.Application runs with Form1 as its main form.
    Partial Friend Class MyApplication

        <Global.System.Diagnostics.DebuggerStepThroughAttribute()> _
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.OfficeViewer.Form1
        End Sub
    End Class
End Namespace
