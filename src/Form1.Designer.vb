<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.メニューToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BangumiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.バージョン情報ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.更新確認ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.表示ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.常に手前に表示ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.再読み込みToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.NotifyIcon1 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.taskbar_menu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.VerinfoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.WresetToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WebView21 = New Microsoft.Web.WebView2.WinForms.WebView2()
        Me.MenuStrip1.SuspendLayout()
        Me.taskbar_menu.SuspendLayout()
        CType(Me.WebView21, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.メニューToolStripMenuItem, Me.表示ToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(250, 24)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'メニューToolStripMenuItem
        '
        Me.メニューToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BangumiToolStripMenuItem, Me.ToolStripSeparator1, Me.バージョン情報ToolStripMenuItem, Me.更新確認ToolStripMenuItem})
        Me.メニューToolStripMenuItem.Name = "メニューToolStripMenuItem"
        Me.メニューToolStripMenuItem.Size = New System.Drawing.Size(52, 20)
        Me.メニューToolStripMenuItem.Text = "メニュー"
        '
        'BangumiToolStripMenuItem
        '
        Me.BangumiToolStripMenuItem.Name = "BangumiToolStripMenuItem"
        Me.BangumiToolStripMenuItem.Size = New System.Drawing.Size(199, 22)
        Me.BangumiToolStripMenuItem.Text = "番組表（ブラウザで開く）"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(196, 6)
        '
        'バージョン情報ToolStripMenuItem
        '
        Me.バージョン情報ToolStripMenuItem.Name = "バージョン情報ToolStripMenuItem"
        Me.バージョン情報ToolStripMenuItem.Size = New System.Drawing.Size(199, 22)
        Me.バージョン情報ToolStripMenuItem.Text = "バージョン情報"
        '
        '更新確認ToolStripMenuItem
        '
        Me.更新確認ToolStripMenuItem.Name = "更新確認ToolStripMenuItem"
        Me.更新確認ToolStripMenuItem.Size = New System.Drawing.Size(199, 22)
        Me.更新確認ToolStripMenuItem.Text = "更新確認"
        Me.更新確認ToolStripMenuItem.ToolTipText = "ブラウザを起動して更新を確認します"
        '
        '表示ToolStripMenuItem
        '
        Me.表示ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.常に手前に表示ToolStripMenuItem, Me.再読み込みToolStripMenuItem})
        Me.表示ToolStripMenuItem.Name = "表示ToolStripMenuItem"
        Me.表示ToolStripMenuItem.Size = New System.Drawing.Size(43, 20)
        Me.表示ToolStripMenuItem.Text = "表示"
        '
        '常に手前に表示ToolStripMenuItem
        '
        Me.常に手前に表示ToolStripMenuItem.Name = "常に手前に表示ToolStripMenuItem"
        Me.常に手前に表示ToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.常に手前に表示ToolStripMenuItem.Text = "常に手前に表示"
        '
        '再読み込みToolStripMenuItem
        '
        Me.再読み込みToolStripMenuItem.Name = "再読み込みToolStripMenuItem"
        Me.再読み込みToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.再読み込みToolStripMenuItem.Text = "再読み込み"
        '
        'NotifyIcon1
        '
        Me.NotifyIcon1.ContextMenuStrip = Me.taskbar_menu
        Me.NotifyIcon1.Icon = CType(resources.GetObject("NotifyIcon1.Icon"), System.Drawing.Icon)
        Me.NotifyIcon1.Text = "超！A&amp;G＋プレーヤー"
        Me.NotifyIcon1.Visible = True
        '
        'taskbar_menu
        '
        Me.taskbar_menu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.VerinfoToolStripMenuItem, Me.ToolStripSeparator2, Me.WresetToolStripMenuItem})
        Me.taskbar_menu.Name = "taskbar_menu"
        Me.taskbar_menu.Size = New System.Drawing.Size(229, 54)
        '
        'VerinfoToolStripMenuItem
        '
        Me.VerinfoToolStripMenuItem.Enabled = False
        Me.VerinfoToolStripMenuItem.Name = "VerinfoToolStripMenuItem"
        Me.VerinfoToolStripMenuItem.Size = New System.Drawing.Size(228, 22)
        Me.VerinfoToolStripMenuItem.Text = "verinfo"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(225, 6)
        '
        'WresetToolStripMenuItem
        '
        Me.WresetToolStripMenuItem.Name = "WresetToolStripMenuItem"
        Me.WresetToolStripMenuItem.Size = New System.Drawing.Size(228, 22)
        Me.WresetToolStripMenuItem.Text = "ウィンドウの位置・大きさをリセット"
        '
        'WebView21
        '
        Me.WebView21.CreationProperties = Nothing
        Me.WebView21.DefaultBackgroundColor = System.Drawing.Color.White
        Me.WebView21.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WebView21.Location = New System.Drawing.Point(0, 24)
        Me.WebView21.Name = "WebView21"
        Me.WebView21.Size = New System.Drawing.Size(250, 153)
        Me.WebView21.Source = New System.Uri("https://www.uniqueradio.jp/agplayer5/inc-player-hls.php", System.UriKind.Absolute)
        Me.WebView21.TabIndex = 1
        Me.WebView21.ZoomFactor = 1.0R
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(250, 177)
        Me.Controls.Add(Me.WebView21)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(-3000, -2000)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "Form1"
        Me.Text = "超！A&G+プレーヤー Ver3.0"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.taskbar_menu.ResumeLayout(False)
        CType(Me.WebView21, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As MenuStrip
    Friend WithEvents メニューToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents バージョン情報ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents 更新確認ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents 表示ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents 常に手前に表示ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents 再読み込みToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents BangumiToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As ToolStripSeparator
    Friend WithEvents NotifyIcon1 As NotifyIcon
    Friend WithEvents taskbar_menu As ContextMenuStrip
    Friend WithEvents WresetToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents VerinfoToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As ToolStripSeparator
    Friend WithEvents WebView21 As Microsoft.Web.WebView2.WinForms.WebView2
End Class
