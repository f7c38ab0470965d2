Option Strict On
Option Explicit On


Namespace My

    'The compiler supplies the rest of My.Application and Sub Main for MyType WindowsForms.
    Partial Friend Class MyApplication

        <Global.System.Diagnostics.DebuggerStepThroughAttribute()> _
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.ErgoLight.Form1
        End Sub
    End Class
End Namespace
