<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormLogin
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
        Me.PanelLayout4 = New System.Windows.Forms.Panel()
        Me.ButtonLogin = New System.Windows.Forms.Button()
        Me.ButtonCancel = New System.Windows.Forms.Button()
        Me.PanelLayout7 = New System.Windows.Forms.Panel()
        Me.PanelLayout3 = New System.Windows.Forms.Panel()
        Me.TextBoxPassword = New System.Windows.Forms.TextBox()
        Me.PanelLayout6 = New System.Windows.Forms.Panel()
        Me.LabelPassword = New System.Windows.Forms.Label()
        Me.PanelLayout2 = New System.Windows.Forms.Panel()
        Me.TextBoxEmployeeNumber = New System.Windows.Forms.TextBox()
        Me.PanelLayout5 = New System.Windows.Forms.Panel()
        Me.LabelEmployeeNumber = New System.Windows.Forms.Label()
        Me.PanelLayout1 = New System.Windows.Forms.Panel()
        Me.PanelKeyPanel = New System.Windows.Forms.Panel()
        Me.PanelLayout4.SuspendLayout()
        Me.PanelLayout3.SuspendLayout()
        Me.PanelLayout2.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelLayout4
        '
        Me.PanelLayout4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PanelLayout4.Controls.Add(Me.ButtonLogin)
        Me.PanelLayout4.Controls.Add(Me.ButtonCancel)
        Me.PanelLayout4.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelLayout4.Location = New System.Drawing.Point(0, 200)
        Me.PanelLayout4.Name = "PanelLayout4"
        Me.PanelLayout4.Size = New System.Drawing.Size(480, 100)
        '
        'ButtonLogin
        '
        Me.ButtonLogin.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.ButtonLogin.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.ButtonLogin.Dock = System.Windows.Forms.DockStyle.Right
        Me.ButtonLogin.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular)
        Me.ButtonLogin.Location = New System.Drawing.Point(80, 0)
        Me.ButtonLogin.Name = "ButtonLogin"
        Me.ButtonLogin.Size = New System.Drawing.Size(200, 100)
        Me.ButtonLogin.TabIndex = 3
        Me.ButtonLogin.Text = "登入"
        '
        'ButtonCancel
        '
        Me.ButtonCancel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.ButtonCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ButtonCancel.Dock = System.Windows.Forms.DockStyle.Right
        Me.ButtonCancel.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular)
        Me.ButtonCancel.Location = New System.Drawing.Point(280, 0)
        Me.ButtonCancel.Name = "ButtonCancel"
        Me.ButtonCancel.Size = New System.Drawing.Size(200, 100)
        Me.ButtonCancel.TabIndex = 4
        Me.ButtonCancel.Text = "取消"
        '
        'PanelLayout7
        '
        Me.PanelLayout7.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PanelLayout7.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelLayout7.Location = New System.Drawing.Point(0, 180)
        Me.PanelLayout7.Name = "PanelLayout7"
        Me.PanelLayout7.Size = New System.Drawing.Size(480, 20)
        '
        'PanelLayout3
        '
        Me.PanelLayout3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PanelLayout3.Controls.Add(Me.TextBoxPassword)
        Me.PanelLayout3.Controls.Add(Me.PanelLayout6)
        Me.PanelLayout3.Controls.Add(Me.LabelPassword)
        Me.PanelLayout3.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelLayout3.Location = New System.Drawing.Point(0, 100)
        Me.PanelLayout3.Name = "PanelLayout3"
        Me.PanelLayout3.Size = New System.Drawing.Size(480, 80)
        '
        'TextBoxPassword
        '
        Me.TextBoxPassword.BackColor = System.Drawing.Color.White
        Me.TextBoxPassword.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBoxPassword.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular)
        Me.TextBoxPassword.Location = New System.Drawing.Point(130, 0)
        Me.TextBoxPassword.MaxLength = 15
        Me.TextBoxPassword.Name = "TextBoxPassword"
        Me.TextBoxPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TextBoxPassword.Size = New System.Drawing.Size(330, 45)
        Me.TextBoxPassword.TabIndex = 2
        '
        'PanelLayout6
        '
        Me.PanelLayout6.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PanelLayout6.Dock = System.Windows.Forms.DockStyle.Right
        Me.PanelLayout6.Location = New System.Drawing.Point(460, 0)
        Me.PanelLayout6.Name = "PanelLayout6"
        Me.PanelLayout6.Size = New System.Drawing.Size(20, 80)
        '
        'LabelPassword
        '
        Me.LabelPassword.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LabelPassword.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelPassword.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelPassword.Location = New System.Drawing.Point(0, 0)
        Me.LabelPassword.Name = "LabelPassword"
        Me.LabelPassword.Size = New System.Drawing.Size(130, 80)
        Me.LabelPassword.Text = "密碼"
        Me.LabelPassword.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'PanelLayout2
        '
        Me.PanelLayout2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PanelLayout2.Controls.Add(Me.TextBoxEmployeeNumber)
        Me.PanelLayout2.Controls.Add(Me.PanelLayout5)
        Me.PanelLayout2.Controls.Add(Me.LabelEmployeeNumber)
        Me.PanelLayout2.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelLayout2.Location = New System.Drawing.Point(0, 20)
        Me.PanelLayout2.Name = "PanelLayout2"
        Me.PanelLayout2.Size = New System.Drawing.Size(480, 80)
        '
        'TextBoxEmployeeNumber
        '
        Me.TextBoxEmployeeNumber.BackColor = System.Drawing.Color.White
        Me.TextBoxEmployeeNumber.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBoxEmployeeNumber.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular)
        Me.TextBoxEmployeeNumber.Location = New System.Drawing.Point(130, 0)
        Me.TextBoxEmployeeNumber.MaxLength = 15
        Me.TextBoxEmployeeNumber.Name = "TextBoxEmployeeNumber"
        Me.TextBoxEmployeeNumber.Size = New System.Drawing.Size(330, 45)
        Me.TextBoxEmployeeNumber.TabIndex = 1
        '
        'PanelLayout5
        '
        Me.PanelLayout5.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PanelLayout5.Dock = System.Windows.Forms.DockStyle.Right
        Me.PanelLayout5.Location = New System.Drawing.Point(460, 0)
        Me.PanelLayout5.Name = "PanelLayout5"
        Me.PanelLayout5.Size = New System.Drawing.Size(20, 80)
        '
        'LabelEmployeeNumber
        '
        Me.LabelEmployeeNumber.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LabelEmployeeNumber.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelEmployeeNumber.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEmployeeNumber.Location = New System.Drawing.Point(0, 0)
        Me.LabelEmployeeNumber.Name = "LabelEmployeeNumber"
        Me.LabelEmployeeNumber.Size = New System.Drawing.Size(130, 80)
        Me.LabelEmployeeNumber.Text = "員工編號"
        Me.LabelEmployeeNumber.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'PanelLayout1
        '
        Me.PanelLayout1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PanelLayout1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelLayout1.Location = New System.Drawing.Point(0, 0)
        Me.PanelLayout1.Name = "PanelLayout1"
        Me.PanelLayout1.Size = New System.Drawing.Size(480, 20)
        '
        'PanelKeyPanel
        '
        Me.PanelKeyPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PanelKeyPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelKeyPanel.Location = New System.Drawing.Point(0, 300)
        Me.PanelKeyPanel.Name = "PanelKeyPanel"
        Me.PanelKeyPanel.Size = New System.Drawing.Size(480, 340)
        '
        'FormLogin
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(480, 640)
        Me.Controls.Add(Me.PanelKeyPanel)
        Me.Controls.Add(Me.PanelLayout4)
        Me.Controls.Add(Me.PanelLayout7)
        Me.Controls.Add(Me.PanelLayout3)
        Me.Controls.Add(Me.PanelLayout2)
        Me.Controls.Add(Me.PanelLayout1)
        Me.Location = New System.Drawing.Point(0, 0)
        Me.MinimizeBox = False
        Me.Name = "FormLogin"
        Me.Text = "開單系統登入"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.PanelLayout4.ResumeLayout(False)
        Me.PanelLayout3.ResumeLayout(False)
        Me.PanelLayout2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelLayout4 As System.Windows.Forms.Panel
    Friend WithEvents ButtonLogin As System.Windows.Forms.Button
    Friend WithEvents ButtonCancel As System.Windows.Forms.Button
    Friend WithEvents PanelLayout7 As System.Windows.Forms.Panel
    Friend WithEvents PanelLayout3 As System.Windows.Forms.Panel
    Friend WithEvents TextBoxPassword As System.Windows.Forms.TextBox
    Friend WithEvents PanelLayout6 As System.Windows.Forms.Panel
    Friend WithEvents LabelPassword As System.Windows.Forms.Label
    Friend WithEvents PanelLayout2 As System.Windows.Forms.Panel
    Friend WithEvents TextBoxEmployeeNumber As System.Windows.Forms.TextBox
    Friend WithEvents PanelLayout5 As System.Windows.Forms.Panel
    Friend WithEvents LabelEmployeeNumber As System.Windows.Forms.Label
    Friend WithEvents PanelLayout1 As System.Windows.Forms.Panel
    Friend WithEvents PanelKeyPanel As System.Windows.Forms.Panel
End Class
