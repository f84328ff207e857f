''' <summary>
''' Tests drive Form1 through its menu items and conf.txt, and rely on PlayerTest to write or delete
''' conf.txt before each form opens and to close the forms afterwards. Main and the modal version
''' box both block the test thread, so a WinForms Timer ticking inside their message loop finds the
''' shown form, captures values and closes it. Capturing first and asserting after the blocking call
''' returns keeps a failed assert out of the message loop. The window-settings tests check the
''' conf.txt lines Form1 writes on close and reads at start.
''' </summary>
Public Class StartTests
    Inherits PlayerTest

    <Fact>
    Public Sub StartShowsPlayerAndTrayVersionLine()
        ' Without conf.txt, Form1 starts with its defaults.
        IO.File.Delete(ConfPath)
        Dim main As Form = Nothing, source As Uri = Nothing, verinfo As String = Nothing
        ' Main does not return until the main form closes, so this timer's ticks do the
        ' inspecting.
        Dim timer As New Timer With {.Interval = 200}
        AddHandler timer.Tick,
            Sub()
                ' Early ticks find no form yet and return, so the timer keeps polling every 200
                ' ms.
                If Application.OpenForms.Count = 0 Then Return
                timer.Stop()
                Dim form = CType(Application.OpenForms(0), Form1)
                main = a_g_play_main.My.MyProject.Application.ApplicationContext.MainForm
                source = form.WebView21.Source
                verinfo = form.VerinfoToolStripMenuItem.Text
                ' Closing the form ends Main's loop and lets the asserts run.
                form.Close()
            End Sub
        timer.Start()
        a_g_play_main.My.MyApplication.Main(New String() {})
        timer.Dispose()

        Assert.IsType(Of Form1)(main)
        Assert.Equal("https://www.uniqueradio.jp/agplayer5/inc-player-hls.php", source.ToString())
        Assert.Contains("Ver3.0b1", verinfo)
    End Sub
End Class

Public Class MenuTests
    Inherits PlayerTest

    <Fact>
    Public Sub AlwaysOnTopTogglesTopMostAndCheck()
        Dim form = Open(Nothing)
        form.常に手前に表示ToolStripMenuItem.PerformClick()
        Assert.True(form.TopMost)
        Assert.True(form.常に手前に表示ToolStripMenuItem.Checked)
        ' A second click must undo the first, so both the TopMost and Checked states are checked
        ' each time.
        form.常に手前に表示ToolStripMenuItem.PerformClick()
        Assert.False(form.TopMost)
        Assert.False(form.常に手前に表示ToolStripMenuItem.Checked)
    End Sub

    <Fact>
    Public Sub ReloadReachesThePlayerView()
        Dim form = Open(Nothing)
        form.再読み込みToolStripMenuItem.PerformClick()
        ' The stub's Reload sets Text to "Reloaded " plus Source, which proves the menu item
        ' reached Reload.
        Assert.StartsWith("Reloaded https://www.uniqueradio.jp/", form.WebView21.Text)
    End Sub

    <Fact>
    Public Sub VersionInfoShowsMessageBox()
        Dim form = Open(Nothing)
        Dim message As String = Nothing
        Dim timer As New Timer With {.Interval = 200}
        AddHandler timer.Tick,
            Sub()
                ' The message box is whichever open form is not the test's own.
                Dim box = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f IsNot form)
                If box Is Nothing Then Return
                timer.Stop()
                'Mono's message box is a form that keeps its text in this field.
                message = box.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(box)
                box.Close()
            End Sub
        timer.Start()
        ' PerformClick blocks while the box is modal, until the tick closes it.
        form.バージョン情報ToolStripMenuItem.PerformClick()
        timer.Dispose()
        Assert.Contains("Ver3.0b1", message)
    End Sub
End Class

Public Class WindowSettingsTests
    Inherits PlayerTest

    <Fact>
    Public Sub ClosingWritesConfAndNextStartRestoresIt()
        Dim form = Open(Nothing)
        form.Size = New Size(400, 300)
        form.DesktopLocation = New Point(150, 120)
        form.常に手前に表示ToolStripMenuItem.PerformClick()
        Close(form)
        ' Expected lines are width,height, then x,y, then "1" for top-most; the split must give
        ' exactly four elements.
        Dim lines = IO.File.ReadAllText(ConfPath).Split({vbCrLf}, StringSplitOptions.None)
        Assert.Equal({"400,300", "150,120", "1"}, lines.Take(3))
        Assert.Equal(4, lines.Length)

        form = Open(IO.File.ReadAllText(ConfPath))
        Assert.Equal(New Size(400, 300), form.Size)
        Assert.Equal(New Point(150, 120), form.DesktopLocation)
        Assert.True(form.TopMost)
        Assert.True(form.常に手前に表示ToolStripMenuItem.Checked)
    End Sub

    <Fact>
    Public Sub NegativeValuesFallBackToDefaults()
        ' A width of -1 gives the default 370 but keeps the height of 280. A y of -20 gives the
        ' default location (100,100).
        Dim form = Open("-1,280" & vbCrLf & "100,-20" & vbCrLf & "0" & vbCrLf & "note")
        Assert.Equal(New Size(370, 280), form.Size)
        Assert.Equal(New Point(100, 100), form.DesktopLocation)
        Assert.False(form.TopMost)
    End Sub

    <Fact>
    Public Sub ShortConfIsEmptiedAndDesignerSizeKept()
        Dim plain = Open(Nothing)
        ' A one-line conf.txt is emptied, and the form keeps the size of one opened without
        ' conf.txt.
        Dim form = Open("400,300")
        Assert.Equal("", IO.File.ReadAllText(ConfPath))
        Assert.Equal(plain.Size, form.Size)
    End Sub
End Class

Public Class TrayTests
    Inherits PlayerTest

    <Fact>
    Public Sub WindowResetRestoresNormalDefaultBounds()
        Dim form = Open(Nothing)
        ' Maximizing first means the reset must also restore the Normal state.
        form.WindowState = FormWindowState.Maximized
        form.WresetToolStripMenuItem.PerformClick()
        Assert.Equal(FormWindowState.Normal, form.WindowState)
        Assert.Equal(New Size(370, 280), form.Size)
        Assert.Equal(New Point(100, 100), form.DesktopLocation)
    End Sub
End Class
