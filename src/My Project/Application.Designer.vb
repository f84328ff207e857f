Namespace My
    'The start of the program: the compiler's Sub Main runs this class, which shows Form1.
    Partial Friend Class MyApplication

        <Global.System.Diagnostics.DebuggerStepThroughAttribute()>
        Public Sub New()
            MyBase.New(Global.Microsoft.VisualBasic.ApplicationServices.AuthenticationMode.Windows)
            Me.IsSingleInstance = False
            Me.EnableVisualStyles = True
            Me.ShutdownStyle = Global.Microsoft.VisualBasic.ApplicationServices.ShutdownMode.AfterMainFormCloses
        End Sub

        <Global.System.Diagnostics.DebuggerStepThroughAttribute()>
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.a_g_play_main.Form1
            'Mono's NotifyIcon does not join the container it is given, so Form1's Dispose misses the tray
            'icon and its finalizer can hang the exit: dispose of it when the form closes.
            AddHandler Me.MainForm.FormClosed, Sub() Global.a_g_play_main.Form1.NotifyIcon1.Dispose()
        End Sub
    End Class
End Namespace
