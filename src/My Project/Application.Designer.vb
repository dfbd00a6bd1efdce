Namespace My
    Partial Friend Class MyApplication
        ' Main is the window the program opens with.
        <Global.System.Diagnostics.DebuggerStepThroughAttribute()> _
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.DrabeNix.My.MyProject.Forms.Main
        End Sub
    End Class
End Namespace
