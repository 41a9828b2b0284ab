Namespace My

    'Form1 is the start form (MyType WindowsForms, StartupObject WindowsApplication1.My.MyApplication).
    Partial Friend Class MyApplication

        <Global.System.Diagnostics.DebuggerStepThroughAttribute()> _
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.WindowsApplication1.Form1
        End Sub

    End Class

End Namespace
