<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ControlTouchkey
    Inherits System.Windows.Forms.UserControl

    'UserControl 覆寫 Dispose 以清除元件清單。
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
        Me.Button12 = New System.Windows.Forms.Button
        Me.Button13 = New System.Windows.Forms.Button
        Me.Button14 = New System.Windows.Forms.Button
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button3 = New System.Windows.Forms.Button
        Me.Button4 = New System.Windows.Forms.Button
        Me.Button5 = New System.Windows.Forms.Button
        Me.Button6 = New System.Windows.Forms.Button
        Me.Button7 = New System.Windows.Forms.Button
        Me.ButtonBackspace = New System.Windows.Forms.Button
        Me.ButtonDash = New System.Windows.Forms.Button
        Me.ButtonZ = New System.Windows.Forms.Button
        Me.ButtonY = New System.Windows.Forms.Button
        Me.ButtonX = New System.Windows.Forms.Button
        Me.ButtonW = New System.Windows.Forms.Button
        Me.ButtonV = New System.Windows.Forms.Button
        Me.ButtonU = New System.Windows.Forms.Button
        Me.ButtonT = New System.Windows.Forms.Button
        Me.ButtonS = New System.Windows.Forms.Button
        Me.ButtonR = New System.Windows.Forms.Button
        Me.ButtonQ = New System.Windows.Forms.Button
        Me.ButtonP = New System.Windows.Forms.Button
        Me.ButtonO = New System.Windows.Forms.Button
        Me.ButtonN = New System.Windows.Forms.Button
        Me.ButtonM = New System.Windows.Forms.Button
        Me.ButtonL = New System.Windows.Forms.Button
        Me.ButtonK = New System.Windows.Forms.Button
        Me.ButtonJ = New System.Windows.Forms.Button
        Me.ButtonI = New System.Windows.Forms.Button
        Me.ButtonH = New System.Windows.Forms.Button
        Me.ButtonG = New System.Windows.Forms.Button
        Me.ButtonF = New System.Windows.Forms.Button
        Me.ButtonE = New System.Windows.Forms.Button
        Me.ButtonD = New System.Windows.Forms.Button
        Me.ButtonC = New System.Windows.Forms.Button
        Me.ButtonB = New System.Windows.Forms.Button
        Me.ButtonA = New System.Windows.Forms.Button
        Me.ButtonClear = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'Button12
        '
        Me.Button12.BackColor = System.Drawing.Color.White
        Me.Button12.Font = New System.Drawing.Font("Tahoma", 16.0!, System.Drawing.FontStyle.Bold)
        Me.Button12.Location = New System.Drawing.Point(151, 148)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(35, 20)
        Me.Button12.TabIndex = 2
        Me.Button12.TabStop = False
        Me.Button12.Text = "0"
        '
        'Button13
        '
        Me.Button13.BackColor = System.Drawing.Color.White
        Me.Button13.Font = New System.Drawing.Font("Tahoma", 16.0!, System.Drawing.FontStyle.Bold)
        Me.Button13.Location = New System.Drawing.Point(116, 148)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(35, 20)
        Me.Button13.TabIndex = 1
        Me.Button13.TabStop = False
        Me.Button13.Text = "9"
        '
        'Button14
        '
        Me.Button14.BackColor = System.Drawing.Color.White
        Me.Button14.Font = New System.Drawing.Font("Tahoma", 16.0!, System.Drawing.FontStyle.Bold)
        Me.Button14.Location = New System.Drawing.Point(81, 148)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(35, 20)
        Me.Button14.TabIndex = 0
        Me.Button14.TabStop = False
        Me.Button14.Text = "8"
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.White
        Me.Button1.Font = New System.Drawing.Font("Tahoma", 16.0!, System.Drawing.FontStyle.Bold)
        Me.Button1.Location = New System.Drawing.Point(46, 148)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(35, 20)
        Me.Button1.TabIndex = 6
        Me.Button1.TabStop = False
        Me.Button1.Text = "7"
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.White
        Me.Button2.Font = New System.Drawing.Font("Tahoma", 16.0!, System.Drawing.FontStyle.Bold)
        Me.Button2.Location = New System.Drawing.Point(11, 148)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(35, 20)
        Me.Button2.TabIndex = 5
        Me.Button2.TabStop = False
        Me.Button2.Text = "6"
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.White
        Me.Button3.Font = New System.Drawing.Font("Tahoma", 16.0!, System.Drawing.FontStyle.Bold)
        Me.Button3.Location = New System.Drawing.Point(151, 122)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(35, 20)
        Me.Button3.TabIndex = 4
        Me.Button3.TabStop = False
        Me.Button3.Text = "5"
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.Color.White
        Me.Button4.Font = New System.Drawing.Font("Tahoma", 16.0!, System.Drawing.FontStyle.Bold)
        Me.Button4.Location = New System.Drawing.Point(116, 122)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(35, 20)
        Me.Button4.TabIndex = 3
        Me.Button4.TabStop = False
        Me.Button4.Text = "4"
        '
        'Button5
        '
        Me.Button5.BackColor = System.Drawing.Color.White
        Me.Button5.Font = New System.Drawing.Font("Tahoma", 16.0!, System.Drawing.FontStyle.Bold)
        Me.Button5.Location = New System.Drawing.Point(81, 122)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(35, 20)
        Me.Button5.TabIndex = 2
        Me.Button5.TabStop = False
        Me.Button5.Text = "3"
        '
        'Button6
        '
        Me.Button6.BackColor = System.Drawing.Color.White
        Me.Button6.Font = New System.Drawing.Font("Tahoma", 16.0!, System.Drawing.FontStyle.Bold)
        Me.Button6.Location = New System.Drawing.Point(46, 122)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(35, 20)
        Me.Button6.TabIndex = 1
        Me.Button6.TabStop = False
        Me.Button6.Text = "2"
        '
        'Button7
        '
        Me.Button7.BackColor = System.Drawing.Color.White
        Me.Button7.Font = New System.Drawing.Font("Tahoma", 16.0!, System.Drawing.FontStyle.Bold)
        Me.Button7.Location = New System.Drawing.Point(11, 122)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(35, 20)
        Me.Button7.TabIndex = 0
        Me.Button7.TabStop = False
        Me.Button7.Text = "1"
        '
        'ButtonBackspace
        '
        Me.ButtonBackspace.BackColor = System.Drawing.Color.White
        Me.ButtonBackspace.Font = New System.Drawing.Font("Tahoma", 18.0!, System.Drawing.FontStyle.Bold)
        Me.ButtonBackspace.Location = New System.Drawing.Point(186, 96)
        Me.ButtonBackspace.Name = "ButtonBackspace"
        Me.ButtonBackspace.Size = New System.Drawing.Size(70, 20)
        Me.ButtonBackspace.TabIndex = 6
        Me.ButtonBackspace.TabStop = False
        Me.ButtonBackspace.Text = "←"
        '
        'ButtonDash
        '
        Me.ButtonDash.BackColor = System.Drawing.Color.White
        Me.ButtonDash.Font = New System.Drawing.Font("Tahoma", 18.0!, System.Drawing.FontStyle.Bold)
        Me.ButtonDash.Location = New System.Drawing.Point(186, 122)
        Me.ButtonDash.Name = "ButtonDash"
        Me.ButtonDash.Size = New System.Drawing.Size(35, 46)
        Me.ButtonDash.TabIndex = 5
        Me.ButtonDash.TabStop = False
        Me.ButtonDash.Text = "-"
        '
        'ButtonZ
        '
        Me.ButtonZ.BackColor = System.Drawing.Color.White
        Me.ButtonZ.Font = New System.Drawing.Font("Tahoma", 16.0!, System.Drawing.FontStyle.Bold)
        Me.ButtonZ.Location = New System.Drawing.Point(151, 96)
        Me.ButtonZ.Name = "ButtonZ"
        Me.ButtonZ.Size = New System.Drawing.Size(35, 20)
        Me.ButtonZ.TabIndex = 4
        Me.ButtonZ.TabStop = False
        Me.ButtonZ.Text = "Z"
        '
        'ButtonY
        '
        Me.ButtonY.BackColor = System.Drawing.Color.White
        Me.ButtonY.Font = New System.Drawing.Font("Tahoma", 16.0!, System.Drawing.FontStyle.Bold)
        Me.ButtonY.Location = New System.Drawing.Point(116, 96)
        Me.ButtonY.Name = "ButtonY"
        Me.ButtonY.Size = New System.Drawing.Size(35, 20)
        Me.ButtonY.TabIndex = 3
        Me.ButtonY.TabStop = False
        Me.ButtonY.Text = "Y"
        '
        'ButtonX
        '
        Me.ButtonX.BackColor = System.Drawing.Color.White
        Me.ButtonX.Font = New System.Drawing.Font("Tahoma", 16.0!, System.Drawing.FontStyle.Bold)
        Me.ButtonX.Location = New System.Drawing.Point(81, 96)
        Me.ButtonX.Name = "ButtonX"
        Me.ButtonX.Size = New System.Drawing.Size(35, 20)
        Me.ButtonX.TabIndex = 2
        Me.ButtonX.TabStop = False
        Me.ButtonX.Text = "X"
        '
        'ButtonW
        '
        Me.ButtonW.BackColor = System.Drawing.Color.White
        Me.ButtonW.Font = New System.Drawing.Font("Tahoma", 16.0!, System.Drawing.FontStyle.Bold)
        Me.ButtonW.Location = New System.Drawing.Point(46, 96)
        Me.ButtonW.Name = "ButtonW"
        Me.ButtonW.Size = New System.Drawing.Size(35, 20)
        Me.ButtonW.TabIndex = 1
        Me.ButtonW.TabStop = False
        Me.ButtonW.Text = "W"
        '
        'ButtonV
        '
        Me.ButtonV.BackColor = System.Drawing.Color.White
        Me.ButtonV.Font = New System.Drawing.Font("Tahoma", 16.0!, System.Drawing.FontStyle.Bold)
        Me.ButtonV.Location = New System.Drawing.Point(11, 96)
        Me.ButtonV.Name = "ButtonV"
        Me.ButtonV.Size = New System.Drawing.Size(35, 20)
        Me.ButtonV.TabIndex = 0
        Me.ButtonV.TabStop = False
        Me.ButtonV.Text = "V"
        '
        'ButtonU
        '
        Me.ButtonU.BackColor = System.Drawing.Color.White
        Me.ButtonU.Font = New System.Drawing.Font("Tahoma", 16.0!, System.Drawing.FontStyle.Bold)
        Me.ButtonU.Location = New System.Drawing.Point(221, 70)
        Me.ButtonU.Name = "ButtonU"
        Me.ButtonU.Size = New System.Drawing.Size(35, 20)
        Me.ButtonU.TabIndex = 6
        Me.ButtonU.TabStop = False
        Me.ButtonU.Text = "U"
        '
        'ButtonT
        '
        Me.ButtonT.BackColor = System.Drawing.Color.White
        Me.ButtonT.Font = New System.Drawing.Font("Tahoma", 16.0!, System.Drawing.FontStyle.Bold)
        Me.ButtonT.Location = New System.Drawing.Point(186, 70)
        Me.ButtonT.Name = "ButtonT"
        Me.ButtonT.Size = New System.Drawing.Size(35, 20)
        Me.ButtonT.TabIndex = 5
        Me.ButtonT.TabStop = False
        Me.ButtonT.Text = "T"
        '
        'ButtonS
        '
        Me.ButtonS.BackColor = System.Drawing.Color.White
        Me.ButtonS.Font = New System.Drawing.Font("Tahoma", 16.0!, System.Drawing.FontStyle.Bold)
        Me.ButtonS.Location = New System.Drawing.Point(151, 70)
        Me.ButtonS.Name = "ButtonS"
        Me.ButtonS.Size = New System.Drawing.Size(35, 20)
        Me.ButtonS.TabIndex = 4
        Me.ButtonS.TabStop = False
        Me.ButtonS.Text = "S"
        '
        'ButtonR
        '
        Me.ButtonR.BackColor = System.Drawing.Color.White
        Me.ButtonR.Font = New System.Drawing.Font("Tahoma", 16.0!, System.Drawing.FontStyle.Bold)
        Me.ButtonR.Location = New System.Drawing.Point(116, 70)
        Me.ButtonR.Name = "ButtonR"
        Me.ButtonR.Size = New System.Drawing.Size(35, 20)
        Me.ButtonR.TabIndex = 3
        Me.ButtonR.TabStop = False
        Me.ButtonR.Text = "R"
        '
        'ButtonQ
        '
        Me.ButtonQ.BackColor = System.Drawing.Color.White
        Me.ButtonQ.Font = New System.Drawing.Font("Tahoma", 16.0!, System.Drawing.FontStyle.Bold)
        Me.ButtonQ.Location = New System.Drawing.Point(81, 70)
        Me.ButtonQ.Name = "ButtonQ"
        Me.ButtonQ.Size = New System.Drawing.Size(35, 20)
        Me.ButtonQ.TabIndex = 2
        Me.ButtonQ.TabStop = False
        Me.ButtonQ.Text = "Q"
        '
        'ButtonP
        '
        Me.ButtonP.BackColor = System.Drawing.Color.White
        Me.ButtonP.Font = New System.Drawing.Font("Tahoma", 16.0!, System.Drawing.FontStyle.Bold)
        Me.ButtonP.Location = New System.Drawing.Point(46, 70)
        Me.ButtonP.Name = "ButtonP"
        Me.ButtonP.Size = New System.Drawing.Size(35, 20)
        Me.ButtonP.TabIndex = 1
        Me.ButtonP.TabStop = False
        Me.ButtonP.Text = "P"
        '
        'ButtonO
        '
        Me.ButtonO.BackColor = System.Drawing.Color.White
        Me.ButtonO.Font = New System.Drawing.Font("Tahoma", 16.0!, System.Drawing.FontStyle.Bold)
        Me.ButtonO.Location = New System.Drawing.Point(11, 70)
        Me.ButtonO.Name = "ButtonO"
        Me.ButtonO.Size = New System.Drawing.Size(35, 20)
        Me.ButtonO.TabIndex = 0
        Me.ButtonO.TabStop = False
        Me.ButtonO.Text = "O"
        '
        'ButtonN
        '
        Me.ButtonN.BackColor = System.Drawing.Color.White
        Me.ButtonN.Font = New System.Drawing.Font("Tahoma", 16.0!, System.Drawing.FontStyle.Bold)
        Me.ButtonN.Location = New System.Drawing.Point(221, 44)
        Me.ButtonN.Name = "ButtonN"
        Me.ButtonN.Size = New System.Drawing.Size(35, 20)
        Me.ButtonN.TabIndex = 6
        Me.ButtonN.TabStop = False
        Me.ButtonN.Text = "N"
        '
        'ButtonM
        '
        Me.ButtonM.BackColor = System.Drawing.Color.White
        Me.ButtonM.Font = New System.Drawing.Font("Tahoma", 16.0!, System.Drawing.FontStyle.Bold)
        Me.ButtonM.Location = New System.Drawing.Point(186, 44)
        Me.ButtonM.Name = "ButtonM"
        Me.ButtonM.Size = New System.Drawing.Size(35, 20)
        Me.ButtonM.TabIndex = 5
        Me.ButtonM.TabStop = False
        Me.ButtonM.Text = "M"
        '
        'ButtonL
        '
        Me.ButtonL.BackColor = System.Drawing.Color.White
        Me.ButtonL.Font = New System.Drawing.Font("Tahoma", 16.0!, System.Drawing.FontStyle.Bold)
        Me.ButtonL.Location = New System.Drawing.Point(151, 44)
        Me.ButtonL.Name = "ButtonL"
        Me.ButtonL.Size = New System.Drawing.Size(35, 20)
        Me.ButtonL.TabIndex = 4
        Me.ButtonL.TabStop = False
        Me.ButtonL.Text = "L"
        '
        'ButtonK
        '
        Me.ButtonK.BackColor = System.Drawing.Color.White
        Me.ButtonK.Font = New System.Drawing.Font("Tahoma", 16.0!, System.Drawing.FontStyle.Bold)
        Me.ButtonK.Location = New System.Drawing.Point(116, 44)
        Me.ButtonK.Name = "ButtonK"
        Me.ButtonK.Size = New System.Drawing.Size(35, 20)
        Me.ButtonK.TabIndex = 3
        Me.ButtonK.TabStop = False
        Me.ButtonK.Text = "K"
        '
        'ButtonJ
        '
        Me.ButtonJ.BackColor = System.Drawing.Color.White
        Me.ButtonJ.Font = New System.Drawing.Font("Tahoma", 16.0!, System.Drawing.FontStyle.Bold)
        Me.ButtonJ.Location = New System.Drawing.Point(81, 44)
        Me.ButtonJ.Name = "ButtonJ"
        Me.ButtonJ.Size = New System.Drawing.Size(35, 20)
        Me.ButtonJ.TabIndex = 2
        Me.ButtonJ.TabStop = False
        Me.ButtonJ.Text = "J"
        '
        'ButtonI
        '
        Me.ButtonI.BackColor = System.Drawing.Color.White
        Me.ButtonI.Font = New System.Drawing.Font("Tahoma", 16.0!, System.Drawing.FontStyle.Bold)
        Me.ButtonI.Location = New System.Drawing.Point(46, 44)
        Me.ButtonI.Name = "ButtonI"
        Me.ButtonI.Size = New System.Drawing.Size(35, 20)
        Me.ButtonI.TabIndex = 1
        Me.ButtonI.TabStop = False
        Me.ButtonI.Text = "I"
        '
        'ButtonH
        '
        Me.ButtonH.BackColor = System.Drawing.Color.White
        Me.ButtonH.Font = New System.Drawing.Font("Tahoma", 16.0!, System.Drawing.FontStyle.Bold)
        Me.ButtonH.Location = New System.Drawing.Point(11, 44)
        Me.ButtonH.Name = "ButtonH"
        Me.ButtonH.Size = New System.Drawing.Size(35, 20)
        Me.ButtonH.TabIndex = 0
        Me.ButtonH.TabStop = False
        Me.ButtonH.Text = "H"
        '
        'ButtonG
        '
        Me.ButtonG.BackColor = System.Drawing.Color.White
        Me.ButtonG.Font = New System.Drawing.Font("Tahoma", 16.0!, System.Drawing.FontStyle.Bold)
        Me.ButtonG.Location = New System.Drawing.Point(221, 18)
        Me.ButtonG.Name = "ButtonG"
        Me.ButtonG.Size = New System.Drawing.Size(35, 20)
        Me.ButtonG.TabIndex = 6
        Me.ButtonG.TabStop = False
        Me.ButtonG.Text = "G"
        '
        'ButtonF
        '
        Me.ButtonF.BackColor = System.Drawing.Color.White
        Me.ButtonF.Font = New System.Drawing.Font("Tahoma", 16.0!, System.Drawing.FontStyle.Bold)
        Me.ButtonF.Location = New System.Drawing.Point(186, 18)
        Me.ButtonF.Name = "ButtonF"
        Me.ButtonF.Size = New System.Drawing.Size(35, 20)
        Me.ButtonF.TabIndex = 5
        Me.ButtonF.TabStop = False
        Me.ButtonF.Text = "F"
        '
        'ButtonE
        '
        Me.ButtonE.BackColor = System.Drawing.Color.White
        Me.ButtonE.Font = New System.Drawing.Font("Tahoma", 16.0!, System.Drawing.FontStyle.Bold)
        Me.ButtonE.Location = New System.Drawing.Point(151, 18)
        Me.ButtonE.Name = "ButtonE"
        Me.ButtonE.Size = New System.Drawing.Size(35, 20)
        Me.ButtonE.TabIndex = 4
        Me.ButtonE.TabStop = False
        Me.ButtonE.Text = "E"
        '
        'ButtonD
        '
        Me.ButtonD.BackColor = System.Drawing.Color.White
        Me.ButtonD.Font = New System.Drawing.Font("Tahoma", 16.0!, System.Drawing.FontStyle.Bold)
        Me.ButtonD.Location = New System.Drawing.Point(116, 18)
        Me.ButtonD.Name = "ButtonD"
        Me.ButtonD.Size = New System.Drawing.Size(35, 20)
        Me.ButtonD.TabIndex = 3
        Me.ButtonD.TabStop = False
        Me.ButtonD.Text = "D"
        '
        'ButtonC
        '
        Me.ButtonC.BackColor = System.Drawing.Color.White
        Me.ButtonC.Font = New System.Drawing.Font("Tahoma", 16.0!, System.Drawing.FontStyle.Bold)
        Me.ButtonC.Location = New System.Drawing.Point(81, 18)
        Me.ButtonC.Name = "ButtonC"
        Me.ButtonC.Size = New System.Drawing.Size(35, 20)
        Me.ButtonC.TabIndex = 2
        Me.ButtonC.TabStop = False
        Me.ButtonC.Text = "C"
        '
        'ButtonB
        '
        Me.ButtonB.BackColor = System.Drawing.Color.White
        Me.ButtonB.Font = New System.Drawing.Font("Tahoma", 16.0!, System.Drawing.FontStyle.Bold)
        Me.ButtonB.Location = New System.Drawing.Point(46, 18)
        Me.ButtonB.Name = "ButtonB"
        Me.ButtonB.Size = New System.Drawing.Size(35, 20)
        Me.ButtonB.TabIndex = 1
        Me.ButtonB.TabStop = False
        Me.ButtonB.Text = "B"
        '
        'ButtonA
        '
        Me.ButtonA.BackColor = System.Drawing.Color.White
        Me.ButtonA.Font = New System.Drawing.Font("Tahoma", 16.0!, System.Drawing.FontStyle.Bold)
        Me.ButtonA.Location = New System.Drawing.Point(11, 18)
        Me.ButtonA.Name = "ButtonA"
        Me.ButtonA.Size = New System.Drawing.Size(35, 20)
        Me.ButtonA.TabIndex = 0
        Me.ButtonA.TabStop = False
        Me.ButtonA.Text = "A"
        '
        'ButtonClear
        '
        Me.ButtonClear.BackColor = System.Drawing.Color.White
        Me.ButtonClear.Font = New System.Drawing.Font("Tahoma", 18.0!, System.Drawing.FontStyle.Bold)
        Me.ButtonClear.Location = New System.Drawing.Point(221, 122)
        Me.ButtonClear.Name = "ButtonClear"
        Me.ButtonClear.Size = New System.Drawing.Size(35, 46)
        Me.ButtonClear.TabIndex = 7
        Me.ButtonClear.TabStop = False
        Me.ButtonClear.Text = "清"
        '
        'ControlTouchkey
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.Controls.Add(Me.ButtonClear)
        Me.Controls.Add(Me.ButtonG)
        Me.Controls.Add(Me.ButtonN)
        Me.Controls.Add(Me.ButtonF)
        Me.Controls.Add(Me.ButtonU)
        Me.Controls.Add(Me.ButtonE)
        Me.Controls.Add(Me.ButtonM)
        Me.Controls.Add(Me.ButtonD)
        Me.Controls.Add(Me.ButtonL)
        Me.Controls.Add(Me.ButtonC)
        Me.Controls.Add(Me.ButtonB)
        Me.Controls.Add(Me.ButtonBackspace)
        Me.Controls.Add(Me.ButtonA)
        Me.Controls.Add(Me.ButtonK)
        Me.Controls.Add(Me.ButtonT)
        Me.Controls.Add(Me.ButtonJ)
        Me.Controls.Add(Me.ButtonZ)
        Me.Controls.Add(Me.ButtonI)
        Me.Controls.Add(Me.ButtonS)
        Me.Controls.Add(Me.ButtonH)
        Me.Controls.Add(Me.ButtonDash)
        Me.Controls.Add(Me.ButtonR)
        Me.Controls.Add(Me.ButtonY)
        Me.Controls.Add(Me.ButtonQ)
        Me.Controls.Add(Me.Button12)
        Me.Controls.Add(Me.ButtonP)
        Me.Controls.Add(Me.ButtonX)
        Me.Controls.Add(Me.ButtonO)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.ButtonW)
        Me.Controls.Add(Me.ButtonV)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Button13)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.Button7)
        Me.Controls.Add(Me.Button14)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Button2)
        Me.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular)
        Me.Name = "ControlTouchkey"
        Me.Size = New System.Drawing.Size(462, 349)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents Button13 As System.Windows.Forms.Button
    Friend WithEvents Button14 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents ButtonBackspace As System.Windows.Forms.Button
    Friend WithEvents ButtonDash As System.Windows.Forms.Button
    Friend WithEvents ButtonZ As System.Windows.Forms.Button
    Friend WithEvents ButtonY As System.Windows.Forms.Button
    Friend WithEvents ButtonX As System.Windows.Forms.Button
    Friend WithEvents ButtonW As System.Windows.Forms.Button
    Friend WithEvents ButtonV As System.Windows.Forms.Button
    Friend WithEvents ButtonU As System.Windows.Forms.Button
    Friend WithEvents ButtonT As System.Windows.Forms.Button
    Friend WithEvents ButtonS As System.Windows.Forms.Button
    Friend WithEvents ButtonR As System.Windows.Forms.Button
    Friend WithEvents ButtonQ As System.Windows.Forms.Button
    Friend WithEvents ButtonP As System.Windows.Forms.Button
    Friend WithEvents ButtonO As System.Windows.Forms.Button
    Friend WithEvents ButtonN As System.Windows.Forms.Button
    Friend WithEvents ButtonM As System.Windows.Forms.Button
    Friend WithEvents ButtonL As System.Windows.Forms.Button
    Friend WithEvents ButtonK As System.Windows.Forms.Button
    Friend WithEvents ButtonJ As System.Windows.Forms.Button
    Friend WithEvents ButtonI As System.Windows.Forms.Button
    Friend WithEvents ButtonH As System.Windows.Forms.Button
    Friend WithEvents ButtonG As System.Windows.Forms.Button
    Friend WithEvents ButtonF As System.Windows.Forms.Button
    Friend WithEvents ButtonE As System.Windows.Forms.Button
    Friend WithEvents ButtonD As System.Windows.Forms.Button
    Friend WithEvents ButtonC As System.Windows.Forms.Button
    Friend WithEvents ButtonB As System.Windows.Forms.Button
    Friend WithEvents ButtonA As System.Windows.Forms.Button
    Friend WithEvents ButtonClear As System.Windows.Forms.Button

End Class
