Option Strict On
Option Explicit On


Namespace My

    Partial Friend Class MyApplication

        ' The main window is the default instance of PD, through which the dialogs read and
        ' write the data.
        <Global.System.Diagnostics.DebuggerStepThroughAttribute()> _
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.PD_2012.PD
        End Sub
    End Class
End Namespace
