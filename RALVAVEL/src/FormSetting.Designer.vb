<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormSetting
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
        Me.ButtonClose = New System.Windows.Forms.Button
        Me.PanelLayout1 = New System.Windows.Forms.Panel
        Me.PanelLayout2 = New System.Windows.Forms.Panel
        Me.ButtonSetPrinterMAC = New System.Windows.Forms.Button
        Me.TextBoxPrinterMAC = New System.Windows.Forms.TextBox
        Me.LabelBTPrinterMAC = New System.Windows.Forms.Label
        Me.PanelLayout3 = New System.Windows.Forms.Panel
        Me.LabelPrinterOffset = New System.Windows.Forms.Label
        Me.ButtonPrinterOffsetUp = New System.Windows.Forms.Button
        Me.ButtonPrinterOffsetDown = New System.Windows.Forms.Button
        Me.ButtonTestPrint = New System.Windows.Forms.Button
        Me.PanelLayout4 = New System.Windows.Forms.Panel
        Me.ButtonWebserviceUpload = New System.Windows.Forms.Button
        Me.ButtonDataUpdate = New System.Windows.Forms.Button
        Me.ButtonTheftCarDataUpdate = New System.Windows.Forms.Button
        Me.ButtonTicketLuyeUpdate = New System.Windows.Forms.Button
        Me.ButtonETUpdate = New System.Windows.Forms.Button
        Me.PanelLayout5 = New System.Windows.Forms.Panel
        Me.LabelMachineID = New System.Windows.Forms.Label
        Me.ButtonChangeMachineID = New System.Windows.Forms.Button
        Me.PanelLayout7 = New System.Windows.Forms.Panel
        Me.PanelLayout8 = New System.Windows.Forms.Panel
        Me.PanelLayout9 = New System.Windows.Forms.Panel
        Me.LabelWifiStatus = New System.Windows.Forms.Label
        Me.ButtonWifiOn = New System.Windows.Forms.Button
        Me.ButtonWifiOff = New System.Windows.Forms.Button
        Me.ButtonMonthly = New System.Windows.Forms.Button
        Me.PanelLayout6 = New System.Windows.Forms.Panel
        Me.LabelTicketStyle = New System.Windows.Forms.Label
        Me.RadioButtonTenSlotTicket = New System.Windows.Forms.RadioButton
        Me.RadioButtonTwentySlotTicket = New System.Windows.Forms.RadioButton
        Me.Timer = New System.Windows.Forms.Timer
        Me.ButtonPhotoUpload = New System.Windows.Forms.Button
        Me.ButtonDataUpload = New System.Windows.Forms.Button
        Me.ButtonDelData = New System.Windows.Forms.Button
        Me.ProgressBarFtpUpload = New System.Windows.Forms.ProgressBar
        Me.DataGrid1 = New System.Windows.Forms.DataGrid
        Me.LabelNetworkStatus = New System.Windows.Forms.Label
        Me.PanelLayout2.SuspendLayout()
        Me.PanelLayout3.SuspendLayout()
        Me.PanelLayout5.SuspendLayout()
        Me.PanelLayout9.SuspendLayout()
        Me.PanelLayout6.SuspendLayout()
        Me.SuspendLayout()
        '
        'ButtonClose
        '
        Me.ButtonClose.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.ButtonClose.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ButtonClose.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.ButtonClose.Location = New System.Drawing.Point(0, 688)
        Me.ButtonClose.Name = "ButtonClose"
        Me.ButtonClose.Size = New System.Drawing.Size(480, 60)
        Me.ButtonClose.TabIndex = 18
        Me.ButtonClose.Text = "退出設定"
        '
        'PanelLayout1
        '
        Me.PanelLayout1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PanelLayout1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelLayout1.Location = New System.Drawing.Point(0, 60)
        Me.PanelLayout1.Name = "PanelLayout1"
        Me.PanelLayout1.Size = New System.Drawing.Size(480, 10)
        '
        'PanelLayout2
        '
        Me.PanelLayout2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PanelLayout2.Controls.Add(Me.ButtonSetPrinterMAC)
        Me.PanelLayout2.Controls.Add(Me.TextBoxPrinterMAC)
        Me.PanelLayout2.Controls.Add(Me.LabelBTPrinterMAC)
        Me.PanelLayout2.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelLayout2.Location = New System.Drawing.Point(0, 70)
        Me.PanelLayout2.Name = "PanelLayout2"
        Me.PanelLayout2.Size = New System.Drawing.Size(480, 50)
        '
        'ButtonSetPrinterMAC
        '
        Me.ButtonSetPrinterMAC.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ButtonSetPrinterMAC.Dock = System.Windows.Forms.DockStyle.Right
        Me.ButtonSetPrinterMAC.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.ButtonSetPrinterMAC.Location = New System.Drawing.Point(400, 0)
        Me.ButtonSetPrinterMAC.Name = "ButtonSetPrinterMAC"
        Me.ButtonSetPrinterMAC.Size = New System.Drawing.Size(80, 50)
        Me.ButtonSetPrinterMAC.TabIndex = 21
        Me.ButtonSetPrinterMAC.Text = "設定"
        '
        'TextBoxPrinterMAC
        '
        Me.TextBoxPrinterMAC.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBoxPrinterMAC.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.TextBoxPrinterMAC.Location = New System.Drawing.Point(166, 0)
        Me.TextBoxPrinterMAC.Name = "TextBoxPrinterMAC"
        Me.TextBoxPrinterMAC.Size = New System.Drawing.Size(314, 45)
        Me.TextBoxPrinterMAC.TabIndex = 18
        Me.TextBoxPrinterMAC.Text = "00137B54E71C"
        '
        'LabelBTPrinterMAC
        '
        Me.LabelBTPrinterMAC.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LabelBTPrinterMAC.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelBTPrinterMAC.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.LabelBTPrinterMAC.Location = New System.Drawing.Point(0, 0)
        Me.LabelBTPrinterMAC.Name = "LabelBTPrinterMAC"
        Me.LabelBTPrinterMAC.Size = New System.Drawing.Size(166, 50)
        Me.LabelBTPrinterMAC.Text = "印表機MAC"
        '
        'PanelLayout3
        '
        Me.PanelLayout3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PanelLayout3.Controls.Add(Me.LabelPrinterOffset)
        Me.PanelLayout3.Controls.Add(Me.ButtonPrinterOffsetUp)
        Me.PanelLayout3.Controls.Add(Me.ButtonPrinterOffsetDown)
        Me.PanelLayout3.Controls.Add(Me.ButtonTestPrint)
        Me.PanelLayout3.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelLayout3.Location = New System.Drawing.Point(0, 120)
        Me.PanelLayout3.Name = "PanelLayout3"
        Me.PanelLayout3.Size = New System.Drawing.Size(480, 50)
        '
        'LabelPrinterOffset
        '
        Me.LabelPrinterOffset.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LabelPrinterOffset.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelPrinterOffset.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.LabelPrinterOffset.Location = New System.Drawing.Point(80, 0)
        Me.LabelPrinterOffset.Name = "LabelPrinterOffset"
        Me.LabelPrinterOffset.Size = New System.Drawing.Size(200, 50)
        Me.LabelPrinterOffset.Text = "上下校正："
        '
        'ButtonPrinterOffsetUp
        '
        Me.ButtonPrinterOffsetUp.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ButtonPrinterOffsetUp.Dock = System.Windows.Forms.DockStyle.Left
        Me.ButtonPrinterOffsetUp.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.ButtonPrinterOffsetUp.Location = New System.Drawing.Point(0, 0)
        Me.ButtonPrinterOffsetUp.Name = "ButtonPrinterOffsetUp"
        Me.ButtonPrinterOffsetUp.Size = New System.Drawing.Size(80, 50)
        Me.ButtonPrinterOffsetUp.TabIndex = 22
        Me.ButtonPrinterOffsetUp.Text = "上"
        '
        'ButtonPrinterOffsetDown
        '
        Me.ButtonPrinterOffsetDown.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.ButtonPrinterOffsetDown.Dock = System.Windows.Forms.DockStyle.Right
        Me.ButtonPrinterOffsetDown.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.ButtonPrinterOffsetDown.Location = New System.Drawing.Point(280, 0)
        Me.ButtonPrinterOffsetDown.Name = "ButtonPrinterOffsetDown"
        Me.ButtonPrinterOffsetDown.Size = New System.Drawing.Size(80, 50)
        Me.ButtonPrinterOffsetDown.TabIndex = 21
        Me.ButtonPrinterOffsetDown.Text = "下"
        '
        'ButtonTestPrint
        '
        Me.ButtonTestPrint.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.ButtonTestPrint.Dock = System.Windows.Forms.DockStyle.Right
        Me.ButtonTestPrint.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.ButtonTestPrint.Location = New System.Drawing.Point(360, 0)
        Me.ButtonTestPrint.Name = "ButtonTestPrint"
        Me.ButtonTestPrint.Size = New System.Drawing.Size(120, 50)
        Me.ButtonTestPrint.TabIndex = 17
        Me.ButtonTestPrint.Text = "測試"
        '
        'PanelLayout4
        '
        Me.PanelLayout4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PanelLayout4.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelLayout4.Location = New System.Drawing.Point(0, 0)
        Me.PanelLayout4.Name = "PanelLayout4"
        Me.PanelLayout4.Size = New System.Drawing.Size(480, 10)
        '
        'ButtonWebserviceUpload
        '
        Me.ButtonWebserviceUpload.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ButtonWebserviceUpload.Dock = System.Windows.Forms.DockStyle.Top
        Me.ButtonWebserviceUpload.Enabled = False
        Me.ButtonWebserviceUpload.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.ButtonWebserviceUpload.Location = New System.Drawing.Point(0, 490)
        Me.ButtonWebserviceUpload.Name = "ButtonWebserviceUpload"
        Me.ButtonWebserviceUpload.Size = New System.Drawing.Size(480, 50)
        Me.ButtonWebserviceUpload.TabIndex = 27
        Me.ButtonWebserviceUpload.Text = "Webservice上傳"
        Me.ButtonWebserviceUpload.Visible = False
        '
        'ButtonDataUpdate
        '
        Me.ButtonDataUpdate.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ButtonDataUpdate.Dock = System.Windows.Forms.DockStyle.Top
        Me.ButtonDataUpdate.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.ButtonDataUpdate.Location = New System.Drawing.Point(0, 340)
        Me.ButtonDataUpdate.Name = "ButtonDataUpdate"
        Me.ButtonDataUpdate.Size = New System.Drawing.Size(480, 50)
        Me.ButtonDataUpdate.TabIndex = 26
        Me.ButtonDataUpdate.Text = "資料更新"
        '
        'ButtonTheftCarDataUpdate
        '
        Me.ButtonTheftCarDataUpdate.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ButtonTheftCarDataUpdate.Dock = System.Windows.Forms.DockStyle.Top
        Me.ButtonTheftCarDataUpdate.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.ButtonTheftCarDataUpdate.Location = New System.Drawing.Point(0, 390)
        Me.ButtonTheftCarDataUpdate.Name = "ButtonTheftCarDataUpdate"
        Me.ButtonTheftCarDataUpdate.Size = New System.Drawing.Size(480, 50)
        Me.ButtonTheftCarDataUpdate.TabIndex = 26
        Me.ButtonTheftCarDataUpdate.Text = "失竊車資料更新"
        '
        'ButtonTicketLuyeUpdate
        '
        Me.ButtonTicketLuyeUpdate.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ButtonTicketLuyeUpdate.Dock = System.Windows.Forms.DockStyle.Top
        Me.ButtonTicketLuyeUpdate.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.ButtonTicketLuyeUpdate.Location = New System.Drawing.Point(0, 440)
        Me.ButtonTicketLuyeUpdate.Name = "ButtonTicketLuyeUpdate"
        Me.ButtonTicketLuyeUpdate.Size = New System.Drawing.Size(480, 50)
        Me.ButtonTicketLuyeUpdate.TabIndex = 27
        Me.ButtonTicketLuyeUpdate.Text = "鹿野高台停車單下載"
        Me.ButtonTicketLuyeUpdate.Visible = False
        '
        'ButtonETUpdate
        '
        Me.ButtonETUpdate.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ButtonETUpdate.Dock = System.Windows.Forms.DockStyle.Top
        Me.ButtonETUpdate.Enabled = False
        Me.ButtonETUpdate.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.ButtonETUpdate.Location = New System.Drawing.Point(0, 290)
        Me.ButtonETUpdate.Name = "ButtonETUpdate"
        Me.ButtonETUpdate.Size = New System.Drawing.Size(480, 50)
        Me.ButtonETUpdate.TabIndex = 25
        Me.ButtonETUpdate.Text = "每週更新昱通資料"
        Me.ButtonETUpdate.Visible = False
        '
        'PanelLayout5
        '
        Me.PanelLayout5.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PanelLayout5.Controls.Add(Me.LabelMachineID)
        Me.PanelLayout5.Controls.Add(Me.ButtonChangeMachineID)
        Me.PanelLayout5.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelLayout5.Location = New System.Drawing.Point(0, 10)
        Me.PanelLayout5.Name = "PanelLayout5"
        Me.PanelLayout5.Size = New System.Drawing.Size(480, 50)
        '
        'LabelMachineID
        '
        Me.LabelMachineID.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelMachineID.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.LabelMachineID.Location = New System.Drawing.Point(0, 0)
        Me.LabelMachineID.Name = "LabelMachineID"
        Me.LabelMachineID.Size = New System.Drawing.Size(400, 50)
        Me.LabelMachineID.Text = "本機ID："
        '
        'ButtonChangeMachineID
        '
        Me.ButtonChangeMachineID.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ButtonChangeMachineID.Dock = System.Windows.Forms.DockStyle.Right
        Me.ButtonChangeMachineID.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.ButtonChangeMachineID.Location = New System.Drawing.Point(400, 0)
        Me.ButtonChangeMachineID.Name = "ButtonChangeMachineID"
        Me.ButtonChangeMachineID.Size = New System.Drawing.Size(80, 50)
        Me.ButtonChangeMachineID.TabIndex = 18
        Me.ButtonChangeMachineID.Text = "更改"
        '
        'PanelLayout7
        '
        Me.PanelLayout7.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PanelLayout7.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelLayout7.Location = New System.Drawing.Point(0, 170)
        Me.PanelLayout7.Name = "PanelLayout7"
        Me.PanelLayout7.Size = New System.Drawing.Size(480, 10)
        '
        'PanelLayout8
        '
        Me.PanelLayout8.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PanelLayout8.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelLayout8.Location = New System.Drawing.Point(0, 280)
        Me.PanelLayout8.Name = "PanelLayout8"
        Me.PanelLayout8.Size = New System.Drawing.Size(480, 10)
        '
        'PanelLayout9
        '
        Me.PanelLayout9.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PanelLayout9.Controls.Add(Me.LabelWifiStatus)
        Me.PanelLayout9.Controls.Add(Me.ButtonWifiOn)
        Me.PanelLayout9.Controls.Add(Me.ButtonWifiOff)
        Me.PanelLayout9.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelLayout9.Location = New System.Drawing.Point(0, 180)
        Me.PanelLayout9.Name = "PanelLayout9"
        Me.PanelLayout9.Size = New System.Drawing.Size(480, 50)
        '
        'LabelWifiStatus
        '
        Me.LabelWifiStatus.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelWifiStatus.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.LabelWifiStatus.Location = New System.Drawing.Point(0, 0)
        Me.LabelWifiStatus.Name = "LabelWifiStatus"
        Me.LabelWifiStatus.Size = New System.Drawing.Size(200, 50)
        Me.LabelWifiStatus.Text = "WIFI電源"
        '
        'ButtonWifiOn
        '
        Me.ButtonWifiOn.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.ButtonWifiOn.Dock = System.Windows.Forms.DockStyle.Right
        Me.ButtonWifiOn.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.ButtonWifiOn.Location = New System.Drawing.Point(200, 0)
        Me.ButtonWifiOn.Name = "ButtonWifiOn"
        Me.ButtonWifiOn.Size = New System.Drawing.Size(140, 50)
        Me.ButtonWifiOn.TabIndex = 61
        Me.ButtonWifiOn.Text = "開"
        '
        'ButtonWifiOff
        '
        Me.ButtonWifiOff.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.ButtonWifiOff.Dock = System.Windows.Forms.DockStyle.Right
        Me.ButtonWifiOff.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.ButtonWifiOff.Location = New System.Drawing.Point(340, 0)
        Me.ButtonWifiOff.Name = "ButtonWifiOff"
        Me.ButtonWifiOff.Size = New System.Drawing.Size(140, 50)
        Me.ButtonWifiOff.TabIndex = 62
        Me.ButtonWifiOff.Text = "關"
        '
        'ButtonMonthly
        '
        Me.ButtonMonthly.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ButtonMonthly.Dock = System.Windows.Forms.DockStyle.Top
        Me.ButtonMonthly.Enabled = False
        Me.ButtonMonthly.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.ButtonMonthly.Location = New System.Drawing.Point(0, 540)
        Me.ButtonMonthly.Name = "ButtonMonthly"
        Me.ButtonMonthly.Size = New System.Drawing.Size(480, 50)
        Me.ButtonMonthly.TabIndex = 42
        Me.ButtonMonthly.Text = "月租列表"
        Me.ButtonMonthly.Visible = False
        '
        'PanelLayout6
        '
        Me.PanelLayout6.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PanelLayout6.Controls.Add(Me.LabelTicketStyle)
        Me.PanelLayout6.Controls.Add(Me.RadioButtonTenSlotTicket)
        Me.PanelLayout6.Controls.Add(Me.RadioButtonTwentySlotTicket)
        Me.PanelLayout6.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelLayout6.Location = New System.Drawing.Point(0, 230)
        Me.PanelLayout6.Name = "PanelLayout6"
        Me.PanelLayout6.Size = New System.Drawing.Size(480, 50)
        '
        'LabelTicketStyle
        '
        Me.LabelTicketStyle.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelTicketStyle.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.LabelTicketStyle.Location = New System.Drawing.Point(0, 0)
        Me.LabelTicketStyle.Name = "LabelTicketStyle"
        Me.LabelTicketStyle.Size = New System.Drawing.Size(240, 50)
        Me.LabelTicketStyle.Text = "單據格式"
        Me.LabelTicketStyle.Visible = False
        '
        'RadioButtonTenSlotTicket
        '
        Me.RadioButtonTenSlotTicket.Dock = System.Windows.Forms.DockStyle.Right
        Me.RadioButtonTenSlotTicket.Enabled = False
        Me.RadioButtonTenSlotTicket.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.RadioButtonTenSlotTicket.Location = New System.Drawing.Point(240, 0)
        Me.RadioButtonTenSlotTicket.Name = "RadioButtonTenSlotTicket"
        Me.RadioButtonTenSlotTicket.Size = New System.Drawing.Size(120, 50)
        Me.RadioButtonTenSlotTicket.TabIndex = 2
        Me.RadioButtonTenSlotTicket.Text = "10格"
        Me.RadioButtonTenSlotTicket.Visible = False
        '
        'RadioButtonTwentySlotTicket
        '
        Me.RadioButtonTwentySlotTicket.Dock = System.Windows.Forms.DockStyle.Right
        Me.RadioButtonTwentySlotTicket.Enabled = False
        Me.RadioButtonTwentySlotTicket.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.RadioButtonTwentySlotTicket.Location = New System.Drawing.Point(360, 0)
        Me.RadioButtonTwentySlotTicket.Name = "RadioButtonTwentySlotTicket"
        Me.RadioButtonTwentySlotTicket.Size = New System.Drawing.Size(120, 50)
        Me.RadioButtonTwentySlotTicket.TabIndex = 3
        Me.RadioButtonTwentySlotTicket.Text = "20格"
        Me.RadioButtonTwentySlotTicket.Visible = False
        '
        'Timer
        '
        Me.Timer.Interval = 5000
        '
        'ButtonPhotoUpload
        '
        Me.ButtonPhotoUpload.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ButtonPhotoUpload.Dock = System.Windows.Forms.DockStyle.Top
        Me.ButtonPhotoUpload.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.ButtonPhotoUpload.Location = New System.Drawing.Point(0, 640)
        Me.ButtonPhotoUpload.Name = "ButtonPhotoUpload"
        Me.ButtonPhotoUpload.Size = New System.Drawing.Size(480, 50)
        Me.ButtonPhotoUpload.TabIndex = 61
        Me.ButtonPhotoUpload.Text = "照片上傳"
        '
        'ButtonDataUpload
        '
        Me.ButtonDataUpload.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ButtonDataUpload.Dock = System.Windows.Forms.DockStyle.Top
        Me.ButtonDataUpload.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.ButtonDataUpload.Location = New System.Drawing.Point(0, 590)
        Me.ButtonDataUpload.Name = "ButtonDataUpload"
        Me.ButtonDataUpload.Size = New System.Drawing.Size(480, 50)
        Me.ButtonDataUpload.TabIndex = 62
        Me.ButtonDataUpload.Text = "開單資料檔上傳"
        '
        'ButtonDelData
        '
        Me.ButtonDelData.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ButtonDelData.Dock = System.Windows.Forms.DockStyle.Top
        Me.ButtonDelData.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.ButtonDelData.Location = New System.Drawing.Point(0, 690)
        Me.ButtonDelData.Name = "ButtonDelData"
        Me.ButtonDelData.Size = New System.Drawing.Size(480, 50)
        Me.ButtonDelData.TabIndex = 83
        Me.ButtonDelData.Text = "刪除資料"
        '
        'ProgressBarFtpUpload
        '
        Me.ProgressBarFtpUpload.Dock = System.Windows.Forms.DockStyle.Top
        Me.ProgressBarFtpUpload.Location = New System.Drawing.Point(0, 740)
        Me.ProgressBarFtpUpload.Name = "ProgressBarFtpUpload"
        Me.ProgressBarFtpUpload.Size = New System.Drawing.Size(480, 30)
        '
        'DataGrid1
        '
        Me.DataGrid1.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.DataGrid1.Location = New System.Drawing.Point(0, 0)
        Me.DataGrid1.Name = "DataGrid1"
        Me.DataGrid1.Size = New System.Drawing.Size(480, 400)
        Me.DataGrid1.TabIndex = 0
        '
        'LabelNetworkStatus
        '
        Me.LabelNetworkStatus.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelNetworkStatus.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.LabelNetworkStatus.Location = New System.Drawing.Point(0, 770)
        Me.LabelNetworkStatus.Name = "LabelNetworkStatus"
        Me.LabelNetworkStatus.Size = New System.Drawing.Size(480, 0)
        Me.LabelNetworkStatus.Text = "網路狀態"
        '
        'FormSetting
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(480, 748)
        Me.Controls.Add(Me.LabelNetworkStatus)
        Me.Controls.Add(Me.ProgressBarFtpUpload)
        Me.Controls.Add(Me.ButtonDelData)
        Me.Controls.Add(Me.ButtonPhotoUpload)
        Me.Controls.Add(Me.ButtonDataUpload)
        Me.Controls.Add(Me.ButtonMonthly)
        Me.Controls.Add(Me.ButtonWebserviceUpload)
        Me.Controls.Add(Me.ButtonTicketLuyeUpdate)
        Me.Controls.Add(Me.ButtonTheftCarDataUpdate)
        Me.Controls.Add(Me.ButtonDataUpdate)
        Me.Controls.Add(Me.ButtonETUpdate)
        Me.Controls.Add(Me.PanelLayout8)
        Me.Controls.Add(Me.PanelLayout6)
        Me.Controls.Add(Me.PanelLayout9)
        Me.Controls.Add(Me.PanelLayout7)
        Me.Controls.Add(Me.PanelLayout3)
        Me.Controls.Add(Me.ButtonClose)
        Me.Controls.Add(Me.PanelLayout2)
        Me.Controls.Add(Me.PanelLayout1)
        Me.Controls.Add(Me.PanelLayout5)
        Me.Controls.Add(Me.PanelLayout4)
        Me.Location = New System.Drawing.Point(0, 52)
        Me.MinimizeBox = False
        Me.Name = "FormSetting"
        Me.Text = "設定"
        Me.PanelLayout2.ResumeLayout(False)
        Me.PanelLayout3.ResumeLayout(False)
        Me.PanelLayout5.ResumeLayout(False)
        Me.PanelLayout9.ResumeLayout(False)
        Me.PanelLayout6.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ButtonClose As System.Windows.Forms.Button
    Friend WithEvents PanelLayout1 As System.Windows.Forms.Panel
    Friend WithEvents PanelLayout2 As System.Windows.Forms.Panel
    Friend WithEvents PanelLayout4 As System.Windows.Forms.Panel
    Friend WithEvents ButtonWebserviceUpload As System.Windows.Forms.Button
    Friend WithEvents ButtonTicketLuyeUpdate As System.Windows.Forms.Button
    Friend WithEvents ButtonTheftCarDataUpdate As System.Windows.Forms.Button
    Friend WithEvents ButtonDataUpdate As System.Windows.Forms.Button
    Friend WithEvents ButtonETUpdate As System.Windows.Forms.Button
    Friend WithEvents PanelLayout3 As System.Windows.Forms.Panel
    Friend WithEvents PanelLayout5 As System.Windows.Forms.Panel
    Friend WithEvents PanelLayout7 As System.Windows.Forms.Panel
    Friend WithEvents PanelLayout8 As System.Windows.Forms.Panel
    Friend WithEvents PanelLayout9 As System.Windows.Forms.Panel
    Friend WithEvents LabelMachineID As System.Windows.Forms.Label
    Friend WithEvents ButtonChangeMachineID As System.Windows.Forms.Button
    Friend WithEvents LabelPrinterOffset As System.Windows.Forms.Label
    Friend WithEvents ButtonMonthly As System.Windows.Forms.Button
    Friend WithEvents TextBoxPrinterMAC As System.Windows.Forms.TextBox
    Friend WithEvents LabelBTPrinterMAC As System.Windows.Forms.Label
    Friend WithEvents ButtonTestPrint As System.Windows.Forms.Button
    Friend WithEvents ButtonPrinterOffsetUp As System.Windows.Forms.Button
    Friend WithEvents ButtonPrinterOffsetDown As System.Windows.Forms.Button
    Friend WithEvents PanelLayout6 As System.Windows.Forms.Panel
    Friend WithEvents ButtonSetPrinterMAC As System.Windows.Forms.Button
    Friend WithEvents ButtonWifiOn As System.Windows.Forms.Button
    Friend WithEvents ButtonWifiOff As System.Windows.Forms.Button
    Friend WithEvents LabelWifiStatus As System.Windows.Forms.Label
    Friend WithEvents Timer As System.Windows.Forms.Timer
    Friend WithEvents ButtonPhotoUpload As System.Windows.Forms.Button
    Friend WithEvents ButtonDataUpload As System.Windows.Forms.Button
    Friend WithEvents ButtonDelData As System.Windows.Forms.Button
    Friend WithEvents ProgressBarFtpUpload As System.Windows.Forms.ProgressBar
    Friend WithEvents LabelTicketStyle As System.Windows.Forms.Label
    Friend WithEvents RadioButtonTwentySlotTicket As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonTenSlotTicket As System.Windows.Forms.RadioButton
    Friend WithEvents DataGrid1 As System.Windows.Forms.DataGrid
    Friend WithEvents LabelNetworkStatus As System.Windows.Forms.Label
End Class
