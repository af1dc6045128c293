Namespace My
    ''' <summary>
    ''' Starts the program with form_main as its main window.
    ''' </summary>
    Partial Friend Class MyApplication

        <Global.System.Diagnostics.DebuggerStepThroughAttribute()> _
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.WindowsApplication1.form_main
        End Sub

    End Class
End Namespace
