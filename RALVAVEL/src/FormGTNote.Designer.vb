<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormGTNote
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
        Me.mainMenu1 = New System.Windows.Forms.MainMenu()
        Me.ComboBoxNote = New System.Windows.Forms.ComboBox()
        Me.ButtonOK = New System.Windows.Forms.Button()
        Me.ButtonCancel = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'ComboBoxNote
        '
        Me.ComboBoxNote.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ComboBoxNote.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Bold)
        Me.ComboBoxNote.Items.Add("")
        Me.ComboBoxNote.Items.Add("1.桃園縣")
        Me.ComboBoxNote.Items.Add("2.台北市")
        Me.ComboBoxNote.Items.Add("3.新北市")
        Me.ComboBoxNote.Items.Add("4.新竹縣")
        Me.ComboBoxNote.Items.Add("5.新竹市")
        Me.ComboBoxNote.Items.Add("6.苗栗縣")
        Me.ComboBoxNote.Items.Add("7.基隆市")
        Me.ComboBoxNote.Items.Add("8.宜蘭縣")
        Me.ComboBoxNote.Items.Add("9.台中市")
        Me.ComboBoxNote.Items.Add("10.高雄市")
        Me.ComboBoxNote.Items.Add("11.台南市")
        Me.ComboBoxNote.Items.Add("12.嘉義縣")
        Me.ComboBoxNote.Items.Add("13.嘉義市")
        Me.ComboBoxNote.Items.Add("14.雲林縣")
        Me.ComboBoxNote.Items.Add("15.彰化縣")
        Me.ComboBoxNote.Items.Add("16.南投縣")
        Me.ComboBoxNote.Items.Add("17.花蓮縣")
        Me.ComboBoxNote.Items.Add("18.台東縣")
        Me.ComboBoxNote.Items.Add("19.屏東縣")
        Me.ComboBoxNote.Items.Add("20.澎湖縣")
        Me.ComboBoxNote.Items.Add("21.金門縣")
        Me.ComboBoxNote.Items.Add("22.連江縣")
        Me.ComboBoxNote.Location = New System.Drawing.Point(38, 21)
        Me.ComboBoxNote.Name = "ComboBoxNote"
        Me.ComboBoxNote.Size = New System.Drawing.Size(155, 25)
        Me.ComboBoxNote.TabIndex = 102
        Me.ComboBoxNote.TabStop = False
        '
        'ButtonOK
        '
        Me.ButtonOK.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ButtonOK.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.ButtonOK.Location = New System.Drawing.Point(38, 97)
        Me.ButtonOK.Name = "ButtonOK"
        Me.ButtonOK.Size = New System.Drawing.Size(71, 50)
        Me.ButtonOK.TabIndex = 108
        Me.ButtonOK.Text = "確定"
        '
        'ButtonCancel
        '
        Me.ButtonCancel.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ButtonCancel.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.ButtonCancel.Location = New System.Drawing.Point(122, 97)
        Me.ButtonCancel.Name = "ButtonCancel"
        Me.ButtonCancel.Size = New System.Drawing.Size(71, 50)
        Me.ButtonCancel.TabIndex = 109
        Me.ButtonCancel.Text = "取消"
        '
        'FormGTNote
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(240, 200)
        Me.ControlBox = False
        Me.Controls.Add(Me.ButtonCancel)
        Me.Controls.Add(Me.ButtonOK)
        Me.Controls.Add(Me.ComboBoxNote)
        Me.Menu = Me.mainMenu1
        Me.MinimizeBox = False
        Me.Name = "FormGTNote"
        Me.Text = "FormGTNote"
        Me.ResumeLayout(False)

    End Sub
    Private mainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents ComboBoxNote As System.Windows.Forms.ComboBox
    Friend WithEvents ButtonOK As System.Windows.Forms.Button
    Friend WithEvents ButtonCancel As System.Windows.Forms.Button
End Class
