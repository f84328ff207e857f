' Hosts a web view player window whose size, position and always-on-top state carry over between
' runs through conf.txt beside the executable. Form1_Load reads that file on start and App_Exit
' rewrites it on closing, so both must agree on the line order: size, position, on-top flag, then
' a fixed note line. Menu handlers toggle on-top, reload the page, open web pages, show the
' version text, and reset the window to the same defaults the loader falls back to.
Imports System.ComponentModel.Design
Friend Class Form1
    Const softver As String = "3.0b1(ベータ版)"
    Private Sub 常に手前に表示ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 常に手前に表示ToolStripMenuItem.Click
        ' The check mark and TopMost are always flipped together, so the mark shows the state
        ' App_Exit will save.
        If (常に手前に表示ToolStripMenuItem.Checked) Then
            Me.TopMost = False
            常に手前に表示ToolStripMenuItem.Checked = False
        Else
            Me.TopMost = True
            常に手前に表示ToolStripMenuItem.Checked = True
        End If
    End Sub

    Private Sub バージョン情報ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles バージョン情報ToolStripMenuItem.Click
        MessageBox.Show("超！A&G+Player Ver" & softver & vbCrLf & "(c) rallenia")
    End Sub

    Private Sub 更新確認ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 更新確認ToolStripMenuItem.Click
        System.Diagnostics.Process.Start("https://updates.example")
    End Sub

    Private Sub 再読み込みToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 再読み込みToolStripMenuItem.Click
        WebView21.Reload()
    End Sub

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' When the file is missing, the designer's size and position stay in effect.
        Dim confpath As String = My.Application.Info.DirectoryPath + "\conf.txt"
        VerinfoToolStripMenuItem.Text = "超！A&G+Player Ver" + softver + vbCrLf + "(c) rallenia"

        Try
            If My.Computer.FileSystem.FileExists(confpath) Then
                Dim cont As String = My.Computer.FileSystem.ReadAllText(confpath, System.Text.Encoding.Default)
                Dim WindowSize As String = cont.Split(vbCrLf)(0)
                Dim WindowLo As String = cont.Split(vbCrLf)(1)
                ' The third line is "1" for on-top and any other number turns it off; non-numeric
                ' text throws to the outer Catch before size or position are applied.
                Dim ontop As Integer = Integer.Parse(cont.Split(vbCrLf)(2))
                Try
                    If (ontop = 1) Then
                        Me.TopMost = True
                        常に手前に表示ToolStripMenuItem.Checked = True
                    Else
                        Me.TopMost = False
                        常に手前に表示ToolStripMenuItem.Checked = False
                    End If
                Catch ex As Exception

                End Try
                Dim WinPosX As Integer = WindowLo.Split(",")(0)
                Dim WinPosY As Integer = WindowLo.Split(",")(1)
                ' The first line of conf.txt holds the window size and the second the position;
                ' App_Exit writes them in that order.
                Dim WinSizeX As Integer = WindowSize.Split(",")(0)
                Dim WinSizeY As Integer = WindowSize.Split(",")(1)
                ' A negative value on either axis resets both, so "-5,40" becomes 100,100; these
                ' numbers match WresetToolStripMenuItem_Click.
                If WinPosX < 0 Or WinPosY < 0 Then
                    WinPosX = 100
                    WinPosY = 100
                End If
                ' Likewise "370,-1" becomes 370,280, the reset menu's size.
                If WinSizeX < 0 Or WinSizeY < 0 Then
                    WinSizeX = 370
                    WinSizeY = 280
                End If
                Me.Size = New Size(WinSizeX, WinSizeY)
                Me.DesktopLocation = New Point(WinPosX, WinPosY)
            End If
        Catch ex As Exception
            ' Any read or parse failure empties conf.txt; later loads then throw on the missing
            ' lines and keep the designer defaults until App_Exit writes a full file again.
            My.Computer.FileSystem.WriteAllText(confpath, "", False, System.Text.Encoding.Default)
        End Try

    End Sub
    Private Sub App_Exit(sender As Object, e As ComponentModel.CancelEventArgs) Handles MyClass.Closing
        Try
            Dim confpath As String = My.Application.Info.DirectoryPath + "\conf.txt"
            ' Leave the maximized or minimized state first so the normal bounds are saved.
            Me.WindowState = FormWindowState.Normal
            Dim wsize As String = Me.Size.Width & "," & Me.Size.Height
            Dim wpos As String = Me.DesktopLocation.X & "," & Me.DesktopLocation.Y
            Dim ontop As String
            If (Me.TopMost) Then
                ontop = "1"
            Else
                ontop = "0"
            End If
            ' Form1_Load reads only the first three lines, so the closing note is never parsed.
            Dim contt As String = wsize & vbCrLf & wpos & vbCrLf & ontop & vbCrLf & "詳細はReadmeを読んでください"
            ' Errors are swallowed and Cancel is never set, so a failed save never blocks closing.
            My.Computer.FileSystem.WriteAllText(confpath, contt, False, System.Text.Encoding.Default)
        Catch ex As Exception
        End Try
    End Sub
    Private Sub BangumiToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles BangumiToolStripMenuItem.Click
        System.Diagnostics.Process.Start("https://www.joqr.co.jp/qr/agdailyprogram/agdailyprogram.html")
    End Sub
    Private Sub WresetToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles WresetToolStripMenuItem.Click
        ' Uses the same defaults Form1_Load falls back to for negative saved values.
        Me.WindowState = FormWindowState.Normal
        Me.Size = New Size(370, 280)
        Me.DesktopLocation = New Point(100, 100)
    End Sub

End Class
