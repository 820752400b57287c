<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GT_main
    Inherits System.Windows.Forms.Form

    'Form 覆寫 Dispose 以清除元件清單。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    '為 Windows Form 設計工具的必要項
    Private components As System.ComponentModel.IContainer

    '注意: 以下為 Windows Form 設計工具所需的程序
    '可以使用 Windows Form 設計工具進行修改。
    '請不要使用程式碼編輯器進行修改。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.MainMenu = New System.Windows.Forms.MainMenu()
        Me.MainMenuItemLogin = New System.Windows.Forms.MenuItem()
        Me.MainMenuItemConfig = New System.Windows.Forms.MenuItem()
        Me.MainMenuItemStat = New System.Windows.Forms.MenuItem()
        Me.MainMenuItemUpdate = New System.Windows.Forms.MenuItem()
        Me.MainMenuItemExit = New System.Windows.Forms.MenuItem()
        Me.MenuItem1 = New System.Windows.Forms.MenuItem()
        Me.WebserviceThreadTimer = New System.Windows.Forms.Timer()
        Me.SuspendLayout()
        '
        'MainMenu
        '
        Me.MainMenu.MenuItems.Add(Me.MainMenuItemLogin)
        Me.MainMenu.MenuItems.Add(Me.MainMenuItemConfig)
        Me.MainMenu.MenuItems.Add(Me.MainMenuItemStat)
        Me.MainMenu.MenuItems.Add(Me.MainMenuItemUpdate)
        Me.MainMenu.MenuItems.Add(Me.MainMenuItemExit)
        Me.MainMenu.MenuItems.Add(Me.MenuItem1)
        '
        'MainMenuItemLogin
        '
        Me.MainMenuItemLogin.Text = "登入"
        '
        'MainMenuItemConfig
        '
        Me.MainMenuItemConfig.Text = "設定"
        '
        'MainMenuItemStat
        '
        Me.MainMenuItemStat.Text = "統計"
        '
        'MainMenuItemUpdate
        '
        Me.MainMenuItemUpdate.Enabled = False
        Me.MainMenuItemUpdate.Text = "更新"
        '
        'MainMenuItemExit
        '
        Me.MainMenuItemExit.Text = "離開"
        '
        'MenuItem1
        '
        Me.MenuItem1.Text = "版本"
        '
        'WebserviceThreadTimer
        '
        Me.WebserviceThreadTimer.Interval = 60000
        '
        'GT_main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(192.0!, 192.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(480, 588)
        Me.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular)
        Me.Location = New System.Drawing.Point(0, 0)
        Me.Menu = Me.MainMenu
        Me.MinimizeBox = False
        Me.Name = "GT_main"
        Me.Text = "泊車趣停車開單"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents MainMenuItemLogin As System.Windows.Forms.MenuItem
    Friend WithEvents MainMenuItemStat As System.Windows.Forms.MenuItem
    Friend WithEvents MainMenuItemConfig As System.Windows.Forms.MenuItem
    Friend WithEvents MainMenuItemUpdate As System.Windows.Forms.MenuItem
    Friend WithEvents MainMenuItemExit As System.Windows.Forms.MenuItem
    Private MainMenu As System.Windows.Forms.MainMenu
    Friend WithEvents WebserviceThreadTimer As System.Windows.Forms.Timer
    Friend WithEvents MenuItem1 As MenuItem
End Class
