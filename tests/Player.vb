'WinForms under Mono is not thread-safe: the tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

'Opens Form1 as the program does, with conf.txt beside the exe set up first, and after each test closes
'the forms it opened, so that no tray icon is left to hang the test host's exit.
Public MustInherit Class PlayerTest
    Implements IDisposable

    Protected Shared ReadOnly ConfPath As String = IO.Path.Combine(a_g_play_main.My.MyProject.Application.Info.DirectoryPath, "conf.txt")
    Private ReadOnly opened As New List(Of Form1)

    'Writes conf.txt with the given text, or deletes it for Nothing, then shows a new Form1.
    Friend Function Open(conf As String) As Form1
        If conf Is Nothing Then IO.File.Delete(ConfPath) Else IO.File.WriteAllText(ConfPath, conf)
        Dim form As New Form1()
        opened.Add(form)
        form.Show()
        Return form
    End Function

    'Closes the form as a user does. Mono's NotifyIcon is missed by Form1's Dispose, so it is disposed here.
    Friend Shared Sub Close(form As Form1)
        form.Close()
        form.NotifyIcon1.Dispose()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        opened.ForEach(AddressOf Close)
    End Sub
End Class
