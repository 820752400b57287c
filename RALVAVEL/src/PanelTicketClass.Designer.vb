Partial Class PanelTicketClass
    Inherits System.Windows.Forms.UserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.PanelSectionSelect = New System.Windows.Forms.Panel
        Me.TreeViewParkRoadSections = New System.Windows.Forms.TreeView
        Me.PanelLayout1 = New System.Windows.Forms.Panel
        Me.ButtonResetRoadSelect = New System.Windows.Forms.Button
        Me.ButtonSectionSelected = New System.Windows.Forms.Button
        Me.LabelTitleBar = New System.Windows.Forms.Label
        Me.PanelTicketIssue = New System.Windows.Forms.Panel
        Me.PanelTouchkey = New System.Windows.Forms.Panel
        Me.PanelLayout7 = New System.Windows.Forms.Panel
        Me.ButtonReplaceTicketTab = New System.Windows.Forms.Button
        Me.ButtonReprint = New System.Windows.Forms.Button
        Me.ButtonDisability = New System.Windows.Forms.Button
        Me.Button3 = New System.Windows.Forms.Button
        Me.ButtonNewTicket = New System.Windows.Forms.Button
        Me.ButtonStampTicket = New System.Windows.Forms.Button
        Me.ButtonAdditionalButtons = New System.Windows.Forms.Button
        Me.ButtonParkSpaceNext = New System.Windows.Forms.Button
        Me.ButtonPlateOCR = New System.Windows.Forms.Button
        Me.ButtonParkSpacePrevious = New System.Windows.Forms.Button
        Me.PanelLayout4 = New System.Windows.Forms.Panel
        Me.PanelLayout5 = New System.Windows.Forms.Panel
        Me.TextBoxCarPlate = New System.Windows.Forms.TextBox
        Me.PanelLayout13 = New System.Windows.Forms.Panel
        Me.LabelSpaceStatus = New System.Windows.Forms.Label
        Me.TextBoxParkSpace = New System.Windows.Forms.TextBox
        Me.LabelParkSpaceVehiclePlate = New System.Windows.Forms.Label
        Me.PanelLayout6 = New System.Windows.Forms.Panel
        Me.ComboBoxCarColor = New System.Windows.Forms.ComboBox
        Me.ComboBoxCarMake = New System.Windows.Forms.ComboBox
        Me.ComboBoxCarType = New System.Windows.Forms.ComboBox
        Me.PanelLayout3 = New System.Windows.Forms.Panel
        Me.ComboBoxParkSections = New System.Windows.Forms.ComboBox
        Me.ButtonSectionReselect = New System.Windows.Forms.Button
        Me.LabelParkSections = New System.Windows.Forms.Label
        Me.LabelClock = New System.Windows.Forms.Label
        Me.PanelLayout2 = New System.Windows.Forms.Panel
        Me.LabelTicketIssueTitleBar = New System.Windows.Forms.Label
        Me.Timer = New System.Windows.Forms.Timer
        Me.TabControlTicket = New System.Windows.Forms.TabControl
        Me.TabPageSectionSelect = New System.Windows.Forms.TabPage
        Me.TabPageTicketIssue = New System.Windows.Forms.TabPage
        Me.TabPageReplaceTicket = New System.Windows.Forms.TabPage
        Me.PanelLayout12 = New System.Windows.Forms.Panel
        Me.ButtonReplaceTicket = New System.Windows.Forms.Button
        Me.PanelLayout11 = New System.Windows.Forms.Panel
        Me.TextBoxReplaceTicket3 = New System.Windows.Forms.TextBox
        Me.ButtonClear3 = New System.Windows.Forms.Button
        Me.LabelReplaceTicket3 = New System.Windows.Forms.Label
        Me.PanelLayout10 = New System.Windows.Forms.Panel
        Me.TextBoxReplaceTicket2 = New System.Windows.Forms.TextBox
        Me.ButtonClear2 = New System.Windows.Forms.Button
        Me.LabelReplaceTicket2 = New System.Windows.Forms.Label
        Me.PanelLayout9 = New System.Windows.Forms.Panel
        Me.TextBoxReplaceTicket1 = New System.Windows.Forms.TextBox
        Me.LabelReplaceTicket1 = New System.Windows.Forms.Label
        Me.ButtonClear1 = New System.Windows.Forms.Button
        Me.PanelLayout8 = New System.Windows.Forms.Panel
        Me.LabelReplaceTicketInstruction = New System.Windows.Forms.Label
        Me.LabelReplaceTicket = New System.Windows.Forms.Label
        Me.TabAudit = New System.Windows.Forms.TabPage
        Me.btnStatistic = New System.Windows.Forms.Button
        Me.txtbxCarNo = New System.Windows.Forms.TextBox
        Me.lblCarNo = New System.Windows.Forms.Label
        Me.btnComfirmAudit = New System.Windows.Forms.Button
        Me.btnCancelAudit = New System.Windows.Forms.Button
        Me.cmbxAuditSeq = New System.Windows.Forms.ComboBox
        Me.lblAuditSeq = New System.Windows.Forms.Label
        Me.txtbxAudit3rdBCD = New System.Windows.Forms.TextBox
        Me.lbl3RdBacode = New System.Windows.Forms.Label
        Me.txtbxAuditTickNo = New System.Windows.Forms.TextBox
        Me.lblAuditTickNo = New System.Windows.Forms.Label
        Me.lblAuditHint = New System.Windows.Forms.Label
        Me.PanelSectionSelect.SuspendLayout()
        Me.PanelLayout1.SuspendLayout()
        Me.PanelTicketIssue.SuspendLayout()
        Me.PanelLayout7.SuspendLayout()
        Me.PanelLayout4.SuspendLayout()
        Me.PanelLayout5.SuspendLayout()
        Me.PanelLayout13.SuspendLayout()
        Me.PanelLayout6.SuspendLayout()
        Me.PanelLayout3.SuspendLayout()
        Me.TabControlTicket.SuspendLayout()
        Me.TabPageSectionSelect.SuspendLayout()
        Me.TabPageTicketIssue.SuspendLayout()
        Me.TabPageReplaceTicket.SuspendLayout()
        Me.PanelLayout12.SuspendLayout()
        Me.PanelLayout11.SuspendLayout()
        Me.PanelLayout10.SuspendLayout()
        Me.PanelLayout9.SuspendLayout()
        Me.PanelLayout8.SuspendLayout()
        Me.TabAudit.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelSectionSelect
        '
        Me.PanelSectionSelect.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PanelSectionSelect.Controls.Add(Me.TreeViewParkRoadSections)
        Me.PanelSectionSelect.Controls.Add(Me.PanelLayout1)
        Me.PanelSectionSelect.Controls.Add(Me.LabelTitleBar)
        Me.PanelSectionSelect.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelSectionSelect.Location = New System.Drawing.Point(0, 0)
        Me.PanelSectionSelect.Name = "PanelSectionSelect"
        Me.PanelSectionSelect.Size = New System.Drawing.Size(320, 461)
        '
        'TreeViewParkRoadSections
        '
        Me.TreeViewParkRoadSections.CheckBoxes = True
        Me.TreeViewParkRoadSections.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TreeViewParkRoadSections.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular)
        Me.TreeViewParkRoadSections.Indent = 20
        Me.TreeViewParkRoadSections.Location = New System.Drawing.Point(0, 20)
        Me.TreeViewParkRoadSections.Name = "TreeViewParkRoadSections"
        Me.TreeViewParkRoadSections.ShowLines = False
        Me.TreeViewParkRoadSections.Size = New System.Drawing.Size(320, 391)
        Me.TreeViewParkRoadSections.TabIndex = 1
        '
        'PanelLayout1
        '
        Me.PanelLayout1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PanelLayout1.Controls.Add(Me.ButtonResetRoadSelect)
        Me.PanelLayout1.Controls.Add(Me.ButtonSectionSelected)
        Me.PanelLayout1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelLayout1.Location = New System.Drawing.Point(0, 411)
        Me.PanelLayout1.Name = "PanelLayout1"
        Me.PanelLayout1.Size = New System.Drawing.Size(320, 50)
        '
        'ButtonResetRoadSelect
        '
        Me.ButtonResetRoadSelect.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ButtonResetRoadSelect.Dock = System.Windows.Forms.DockStyle.Left
        Me.ButtonResetRoadSelect.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.ButtonResetRoadSelect.Location = New System.Drawing.Point(0, 0)
        Me.ButtonResetRoadSelect.Name = "ButtonResetRoadSelect"
        Me.ButtonResetRoadSelect.Size = New System.Drawing.Size(100, 50)
        Me.ButtonResetRoadSelect.TabIndex = 3
        Me.ButtonResetRoadSelect.Text = "重置"
        '
        'ButtonSectionSelected
        '
        Me.ButtonSectionSelected.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.ButtonSectionSelected.Dock = System.Windows.Forms.DockStyle.Right
        Me.ButtonSectionSelected.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.ButtonSectionSelected.Location = New System.Drawing.Point(220, 0)
        Me.ButtonSectionSelected.Name = "ButtonSectionSelected"
        Me.ButtonSectionSelected.Size = New System.Drawing.Size(100, 50)
        Me.ButtonSectionSelected.TabIndex = 2
        Me.ButtonSectionSelected.Text = "確定"
        '
        'LabelTitleBar
        '
        Me.LabelTitleBar.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LabelTitleBar.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelTitleBar.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.LabelTitleBar.ForeColor = System.Drawing.Color.White
        Me.LabelTitleBar.Location = New System.Drawing.Point(0, 0)
        Me.LabelTitleBar.Name = "LabelTitleBar"
        Me.LabelTitleBar.Size = New System.Drawing.Size(320, 20)
        Me.LabelTitleBar.Text = "選擇停車場/路段"
        Me.LabelTitleBar.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'PanelTicketIssue
        '
        Me.PanelTicketIssue.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PanelTicketIssue.Controls.Add(Me.PanelTouchkey)
        Me.PanelTicketIssue.Controls.Add(Me.PanelLayout7)
        Me.PanelTicketIssue.Controls.Add(Me.PanelLayout4)
        Me.PanelTicketIssue.Controls.Add(Me.PanelLayout3)
        Me.PanelTicketIssue.Controls.Add(Me.LabelClock)
        Me.PanelTicketIssue.Controls.Add(Me.PanelLayout2)
        Me.PanelTicketIssue.Controls.Add(Me.LabelTicketIssueTitleBar)
        Me.PanelTicketIssue.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelTicketIssue.Location = New System.Drawing.Point(0, 0)
        Me.PanelTicketIssue.Name = "PanelTicketIssue"
        Me.PanelTicketIssue.Size = New System.Drawing.Size(320, 461)
        '
        'PanelTouchkey
        '
        Me.PanelTouchkey.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelTouchkey.Location = New System.Drawing.Point(0, 140)
        Me.PanelTouchkey.Name = "PanelTouchkey"
        Me.PanelTouchkey.Size = New System.Drawing.Size(320, 271)
        '
        'PanelLayout7
        '
        Me.PanelLayout7.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PanelLayout7.Controls.Add(Me.ButtonReplaceTicketTab)
        Me.PanelLayout7.Controls.Add(Me.ButtonReprint)
        Me.PanelLayout7.Controls.Add(Me.ButtonDisability)
        Me.PanelLayout7.Controls.Add(Me.Button3)
        Me.PanelLayout7.Controls.Add(Me.ButtonNewTicket)
        Me.PanelLayout7.Controls.Add(Me.ButtonStampTicket)
        Me.PanelLayout7.Controls.Add(Me.ButtonAdditionalButtons)
        Me.PanelLayout7.Controls.Add(Me.ButtonParkSpaceNext)
        Me.PanelLayout7.Controls.Add(Me.ButtonPlateOCR)
        Me.PanelLayout7.Controls.Add(Me.ButtonParkSpacePrevious)
        Me.PanelLayout7.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelLayout7.Location = New System.Drawing.Point(0, 411)
        Me.PanelLayout7.Name = "PanelLayout7"
        Me.PanelLayout7.Size = New System.Drawing.Size(320, 50)
        '
        'ButtonReplaceTicketTab
        '
        Me.ButtonReplaceTicketTab.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ButtonReplaceTicketTab.Dock = System.Windows.Forms.DockStyle.Left
        Me.ButtonReplaceTicketTab.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.ButtonReplaceTicketTab.Location = New System.Drawing.Point(232, 0)
        Me.ButtonReplaceTicketTab.Name = "ButtonReplaceTicketTab"
        Me.ButtonReplaceTicketTab.Size = New System.Drawing.Size(35, 50)
        Me.ButtonReplaceTicketTab.TabIndex = 23
        Me.ButtonReplaceTicketTab.TabStop = False
        Me.ButtonReplaceTicketTab.Text = "轉身障"
        '
        'ButtonReprint
        '
        Me.ButtonReprint.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ButtonReprint.Dock = System.Windows.Forms.DockStyle.Left
        Me.ButtonReprint.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.ButtonReprint.Location = New System.Drawing.Point(197, 0)
        Me.ButtonReprint.Name = "ButtonReprint"
        Me.ButtonReprint.Size = New System.Drawing.Size(35, 50)
        Me.ButtonReprint.TabIndex = 11
        Me.ButtonReprint.TabStop = False
        Me.ButtonReprint.Text = "重印"
        '
        'ButtonDisability
        '
        Me.ButtonDisability.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.ButtonDisability.Dock = System.Windows.Forms.DockStyle.Left
        Me.ButtonDisability.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.ButtonDisability.Location = New System.Drawing.Point(162, 0)
        Me.ButtonDisability.Name = "ButtonDisability"
        Me.ButtonDisability.Size = New System.Drawing.Size(35, 50)
        Me.ButtonDisability.TabIndex = 9
        Me.ButtonDisability.TabStop = False
        Me.ButtonDisability.Text = "身障新"
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.Red
        Me.Button3.Dock = System.Windows.Forms.DockStyle.Left
        Me.Button3.Enabled = False
        Me.Button3.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.Button3.Location = New System.Drawing.Point(140, 0)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(22, 50)
        Me.Button3.TabIndex = 102
        Me.Button3.Text = "機車"
        '
        'ButtonNewTicket
        '
        Me.ButtonNewTicket.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ButtonNewTicket.Dock = System.Windows.Forms.DockStyle.Left
        Me.ButtonNewTicket.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.ButtonNewTicket.Location = New System.Drawing.Point(105, 0)
        Me.ButtonNewTicket.Name = "ButtonNewTicket"
        Me.ButtonNewTicket.Size = New System.Drawing.Size(35, 50)
        Me.ButtonNewTicket.TabIndex = 106
        Me.ButtonNewTicket.Text = "新單"
        '
        'ButtonStampTicket
        '
        Me.ButtonStampTicket.BackColor = System.Drawing.Color.Yellow
        Me.ButtonStampTicket.Dock = System.Windows.Forms.DockStyle.Left
        Me.ButtonStampTicket.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.ButtonStampTicket.Location = New System.Drawing.Point(70, 0)
        Me.ButtonStampTicket.Name = "ButtonStampTicket"
        Me.ButtonStampTicket.Size = New System.Drawing.Size(35, 50)
        Me.ButtonStampTicket.TabIndex = 24
        Me.ButtonStampTicket.Text = "續單"
        '
        'ButtonAdditionalButtons
        '
        Me.ButtonAdditionalButtons.BackColor = System.Drawing.Color.Silver
        Me.ButtonAdditionalButtons.Dock = System.Windows.Forms.DockStyle.Right
        Me.ButtonAdditionalButtons.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.ButtonAdditionalButtons.Location = New System.Drawing.Point(289, 0)
        Me.ButtonAdditionalButtons.Name = "ButtonAdditionalButtons"
        Me.ButtonAdditionalButtons.Size = New System.Drawing.Size(30, 50)
        Me.ButtonAdditionalButtons.TabIndex = 22
        Me.ButtonAdditionalButtons.TabStop = False
        Me.ButtonAdditionalButtons.Text = "**"
        '
        'ButtonParkSpaceNext
        '
        Me.ButtonParkSpaceNext.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ButtonParkSpaceNext.Dock = System.Windows.Forms.DockStyle.Left
        Me.ButtonParkSpaceNext.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.ButtonParkSpaceNext.Location = New System.Drawing.Point(35, 0)
        Me.ButtonParkSpaceNext.Name = "ButtonParkSpaceNext"
        Me.ButtonParkSpaceNext.Size = New System.Drawing.Size(35, 50)
        Me.ButtonParkSpaceNext.TabIndex = 21
        Me.ButtonParkSpaceNext.TabStop = False
        Me.ButtonParkSpaceNext.Text = ">>"
        '
        'ButtonPlateOCR
        '
        Me.ButtonPlateOCR.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ButtonPlateOCR.Dock = System.Windows.Forms.DockStyle.Right
        Me.ButtonPlateOCR.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.ButtonPlateOCR.Location = New System.Drawing.Point(319, 0)
        Me.ButtonPlateOCR.Name = "ButtonPlateOCR"
        Me.ButtonPlateOCR.Size = New System.Drawing.Size(1, 50)
        Me.ButtonPlateOCR.TabIndex = 10
        Me.ButtonPlateOCR.Text = "辨"
        '
        'ButtonParkSpacePrevious
        '
        Me.ButtonParkSpacePrevious.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ButtonParkSpacePrevious.Dock = System.Windows.Forms.DockStyle.Left
        Me.ButtonParkSpacePrevious.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.ButtonParkSpacePrevious.Location = New System.Drawing.Point(0, 0)
        Me.ButtonParkSpacePrevious.Name = "ButtonParkSpacePrevious"
        Me.ButtonParkSpacePrevious.Size = New System.Drawing.Size(35, 50)
        Me.ButtonParkSpacePrevious.TabIndex = 20
        Me.ButtonParkSpacePrevious.TabStop = False
        Me.ButtonParkSpacePrevious.Text = "<<"
        '
        'PanelLayout4
        '
        Me.PanelLayout4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PanelLayout4.Controls.Add(Me.PanelLayout5)
        Me.PanelLayout4.Controls.Add(Me.PanelLayout6)
        Me.PanelLayout4.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelLayout4.Location = New System.Drawing.Point(0, 75)
        Me.PanelLayout4.Name = "PanelLayout4"
        Me.PanelLayout4.Size = New System.Drawing.Size(320, 65)
        '
        'PanelLayout5
        '
        Me.PanelLayout5.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PanelLayout5.Controls.Add(Me.TextBoxCarPlate)
        Me.PanelLayout5.Controls.Add(Me.PanelLayout13)
        Me.PanelLayout5.Controls.Add(Me.LabelParkSpaceVehiclePlate)
        Me.PanelLayout5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelLayout5.Location = New System.Drawing.Point(0, 0)
        Me.PanelLayout5.Name = "PanelLayout5"
        Me.PanelLayout5.Size = New System.Drawing.Size(220, 65)
        '
        'TextBoxCarPlate
        '
        Me.TextBoxCarPlate.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TextBoxCarPlate.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBoxCarPlate.Font = New System.Drawing.Font("Tahoma", 14.0!, System.Drawing.FontStyle.Bold)
        Me.TextBoxCarPlate.ForeColor = System.Drawing.Color.Red
        Me.TextBoxCarPlate.Location = New System.Drawing.Point(35, 30)
        Me.TextBoxCarPlate.MaxLength = 8
        Me.TextBoxCarPlate.Name = "TextBoxCarPlate"
        Me.TextBoxCarPlate.Size = New System.Drawing.Size(185, 29)
        Me.TextBoxCarPlate.TabIndex = 102
        Me.TextBoxCarPlate.Text = "ABC-123"
        '
        'PanelLayout13
        '
        Me.PanelLayout13.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PanelLayout13.Controls.Add(Me.LabelSpaceStatus)
        Me.PanelLayout13.Controls.Add(Me.TextBoxParkSpace)
        Me.PanelLayout13.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelLayout13.Location = New System.Drawing.Point(35, 0)
        Me.PanelLayout13.Name = "PanelLayout13"
        Me.PanelLayout13.Size = New System.Drawing.Size(185, 30)
        '
        'LabelSpaceStatus
        '
        Me.LabelSpaceStatus.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LabelSpaceStatus.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelSpaceStatus.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.LabelSpaceStatus.Location = New System.Drawing.Point(45, 0)
        Me.LabelSpaceStatus.Name = "LabelSpaceStatus"
        Me.LabelSpaceStatus.Size = New System.Drawing.Size(140, 30)
        '
        'TextBoxParkSpace
        '
        Me.TextBoxParkSpace.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TextBoxParkSpace.Dock = System.Windows.Forms.DockStyle.Left
        Me.TextBoxParkSpace.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Bold)
        Me.TextBoxParkSpace.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TextBoxParkSpace.Location = New System.Drawing.Point(0, 0)
        Me.TextBoxParkSpace.MaxLength = 8
        Me.TextBoxParkSpace.Name = "TextBoxParkSpace"
        Me.TextBoxParkSpace.Size = New System.Drawing.Size(45, 24)
        Me.TextBoxParkSpace.TabIndex = 101
        Me.TextBoxParkSpace.Text = "1"
        '
        'LabelParkSpaceVehiclePlate
        '
        Me.LabelParkSpaceVehiclePlate.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LabelParkSpaceVehiclePlate.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelParkSpaceVehiclePlate.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.LabelParkSpaceVehiclePlate.Location = New System.Drawing.Point(0, 0)
        Me.LabelParkSpaceVehiclePlate.Name = "LabelParkSpaceVehiclePlate"
        Me.LabelParkSpaceVehiclePlate.Size = New System.Drawing.Size(35, 65)
        Me.LabelParkSpaceVehiclePlate.Text = "車格" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "車號"
        Me.LabelParkSpaceVehiclePlate.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'PanelLayout6
        '
        Me.PanelLayout6.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PanelLayout6.Controls.Add(Me.ComboBoxCarColor)
        Me.PanelLayout6.Controls.Add(Me.ComboBoxCarMake)
        Me.PanelLayout6.Controls.Add(Me.ComboBoxCarType)
        Me.PanelLayout6.Dock = System.Windows.Forms.DockStyle.Right
        Me.PanelLayout6.Location = New System.Drawing.Point(220, 0)
        Me.PanelLayout6.Name = "PanelLayout6"
        Me.PanelLayout6.Size = New System.Drawing.Size(100, 65)
        '
        'ComboBoxCarColor
        '
        Me.ComboBoxCarColor.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ComboBoxCarColor.Dock = System.Windows.Forms.DockStyle.Top
        Me.ComboBoxCarColor.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.ComboBoxCarColor.Items.Add("00其他")
        Me.ComboBoxCarColor.Items.Add("01銀")
        Me.ComboBoxCarColor.Items.Add("02黑")
        Me.ComboBoxCarColor.Items.Add("03白")
        Me.ComboBoxCarColor.Items.Add("04紅")
        Me.ComboBoxCarColor.Items.Add("05灰")
        Me.ComboBoxCarColor.Items.Add("06黃")
        Me.ComboBoxCarColor.Items.Add("07綠")
        Me.ComboBoxCarColor.Items.Add("08藍")
        Me.ComboBoxCarColor.Items.Add("09粉紅")
        Me.ComboBoxCarColor.Items.Add("10金")
        Me.ComboBoxCarColor.Items.Add("11棕")
        Me.ComboBoxCarColor.Items.Add("12橙")
        Me.ComboBoxCarColor.Items.Add("13紫")
        Me.ComboBoxCarColor.Location = New System.Drawing.Point(0, 48)
        Me.ComboBoxCarColor.Name = "ComboBoxCarColor"
        Me.ComboBoxCarColor.Size = New System.Drawing.Size(100, 24)
        Me.ComboBoxCarColor.TabIndex = 105
        '
        'ComboBoxCarMake
        '
        Me.ComboBoxCarMake.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ComboBoxCarMake.Dock = System.Windows.Forms.DockStyle.Top
        Me.ComboBoxCarMake.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.ComboBoxCarMake.Items.Add("1 TOYOTA豐田")
        Me.ComboBoxCarMake.Items.Add("2 Nissan日產")
        Me.ComboBoxCarMake.Items.Add("3 Ford 福特")
        Me.ComboBoxCarMake.Items.Add("4 MITSUBISHI三菱")
        Me.ComboBoxCarMake.Items.Add("5 Honda本田")
        Me.ComboBoxCarMake.Items.Add("6 MAZDA馬自達")
        Me.ComboBoxCarMake.Items.Add("7 HYUNDAI現代")
        Me.ComboBoxCarMake.Items.Add("8 SUZUKI鈴木")
        Me.ComboBoxCarMake.Items.Add("9 LEXUS凌志")
        Me.ComboBoxCarMake.Items.Add("10 ENZ賓士")
        Me.ComboBoxCarMake.Items.Add("11 BMW寶馬")
        Me.ComboBoxCarMake.Items.Add("12 Volkswagen福斯")
        Me.ComboBoxCarMake.Items.Add("13 SUBARU大慶")
        Me.ComboBoxCarMake.Items.Add("14 Audi奧迪")
        Me.ComboBoxCarMake.Items.Add("15 LUXGEN納智捷")
        Me.ComboBoxCarMake.Items.Add("16 PEUGEOT標緻")
        Me.ComboBoxCarMake.Items.Add("17 VOLVO富豪")
        Me.ComboBoxCarMake.Items.Add("18 INFINITI永恆")
        Me.ComboBoxCarMake.Items.Add("99 其它")
        Me.ComboBoxCarMake.Location = New System.Drawing.Point(0, 24)
        Me.ComboBoxCarMake.Name = "ComboBoxCarMake"
        Me.ComboBoxCarMake.Size = New System.Drawing.Size(100, 24)
        Me.ComboBoxCarMake.TabIndex = 104
        '
        'ComboBoxCarType
        '
        Me.ComboBoxCarType.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ComboBoxCarType.Dock = System.Windows.Forms.DockStyle.Top
        Me.ComboBoxCarType.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.ComboBoxCarType.Location = New System.Drawing.Point(0, 0)
        Me.ComboBoxCarType.Name = "ComboBoxCarType"
        Me.ComboBoxCarType.Size = New System.Drawing.Size(100, 24)
        Me.ComboBoxCarType.TabIndex = 103
        '
        'PanelLayout3
        '
        Me.PanelLayout3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PanelLayout3.Controls.Add(Me.ComboBoxParkSections)
        Me.PanelLayout3.Controls.Add(Me.ButtonSectionReselect)
        Me.PanelLayout3.Controls.Add(Me.LabelParkSections)
        Me.PanelLayout3.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelLayout3.Location = New System.Drawing.Point(0, 45)
        Me.PanelLayout3.Name = "PanelLayout3"
        Me.PanelLayout3.Size = New System.Drawing.Size(320, 30)
        '
        'ComboBoxParkSections
        '
        Me.ComboBoxParkSections.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ComboBoxParkSections.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ComboBoxParkSections.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Bold)
        Me.ComboBoxParkSections.Location = New System.Drawing.Point(35, 0)
        Me.ComboBoxParkSections.Name = "ComboBoxParkSections"
        Me.ComboBoxParkSections.Size = New System.Drawing.Size(235, 25)
        Me.ComboBoxParkSections.TabIndex = 100
        Me.ComboBoxParkSections.TabStop = False
        '
        'ButtonSectionReselect
        '
        Me.ButtonSectionReselect.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ButtonSectionReselect.Dock = System.Windows.Forms.DockStyle.Right
        Me.ButtonSectionReselect.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.ButtonSectionReselect.Location = New System.Drawing.Point(270, 0)
        Me.ButtonSectionReselect.Name = "ButtonSectionReselect"
        Me.ButtonSectionReselect.Size = New System.Drawing.Size(50, 30)
        Me.ButtonSectionReselect.TabIndex = 19
        Me.ButtonSectionReselect.TabStop = False
        Me.ButtonSectionReselect.Text = "重選"
        '
        'LabelParkSections
        '
        Me.LabelParkSections.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LabelParkSections.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelParkSections.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.LabelParkSections.Location = New System.Drawing.Point(0, 0)
        Me.LabelParkSections.Name = "LabelParkSections"
        Me.LabelParkSections.Size = New System.Drawing.Size(35, 30)
        Me.LabelParkSections.Text = "場別" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "路段"
        '
        'LabelClock
        '
        Me.LabelClock.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LabelClock.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelClock.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.LabelClock.Location = New System.Drawing.Point(0, 25)
        Me.LabelClock.Name = "LabelClock"
        Me.LabelClock.Size = New System.Drawing.Size(320, 20)
        Me.LabelClock.Text = "日期 YYYY/MM/DD 時間 HH:MM:SS"
        '
        'PanelLayout2
        '
        Me.PanelLayout2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PanelLayout2.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelLayout2.Location = New System.Drawing.Point(0, 20)
        Me.PanelLayout2.Name = "PanelLayout2"
        Me.PanelLayout2.Size = New System.Drawing.Size(320, 5)
        '
        'LabelTicketIssueTitleBar
        '
        Me.LabelTicketIssueTitleBar.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LabelTicketIssueTitleBar.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelTicketIssueTitleBar.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.LabelTicketIssueTitleBar.ForeColor = System.Drawing.Color.White
        Me.LabelTicketIssueTitleBar.Location = New System.Drawing.Point(0, 0)
        Me.LabelTicketIssueTitleBar.Name = "LabelTicketIssueTitleBar"
        Me.LabelTicketIssueTitleBar.Size = New System.Drawing.Size(320, 20)
        Me.LabelTicketIssueTitleBar.Text = "停車開單"
        Me.LabelTicketIssueTitleBar.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'TabControlTicket
        '
        Me.TabControlTicket.Controls.Add(Me.TabPageSectionSelect)
        Me.TabControlTicket.Controls.Add(Me.TabPageTicketIssue)
        Me.TabControlTicket.Controls.Add(Me.TabPageReplaceTicket)
        Me.TabControlTicket.Controls.Add(Me.TabAudit)
        Me.TabControlTicket.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlTicket.Font = New System.Drawing.Font("Tahoma", 5.0!, System.Drawing.FontStyle.Regular)
        Me.TabControlTicket.Location = New System.Drawing.Point(0, 0)
        Me.TabControlTicket.Name = "TabControlTicket"
        Me.TabControlTicket.SelectedIndex = 0
        Me.TabControlTicket.Size = New System.Drawing.Size(320, 480)
        Me.TabControlTicket.TabIndex = 100
        Me.TabControlTicket.TabStop = False
        '
        'TabPageSectionSelect
        '
        Me.TabPageSectionSelect.Controls.Add(Me.PanelSectionSelect)
        Me.TabPageSectionSelect.Location = New System.Drawing.Point(0, 0)
        Me.TabPageSectionSelect.Name = "TabPageSectionSelect"
        Me.TabPageSectionSelect.Size = New System.Drawing.Size(320, 461)
        Me.TabPageSectionSelect.Text = "停車場/路段"
        '
        'TabPageTicketIssue
        '
        Me.TabPageTicketIssue.Controls.Add(Me.PanelTicketIssue)
        Me.TabPageTicketIssue.Location = New System.Drawing.Point(0, 0)
        Me.TabPageTicketIssue.Name = "TabPageTicketIssue"
        Me.TabPageTicketIssue.Size = New System.Drawing.Size(320, 461)
        Me.TabPageTicketIssue.Text = "開單"
        '
        'TabPageReplaceTicket
        '
        Me.TabPageReplaceTicket.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TabPageReplaceTicket.Controls.Add(Me.PanelLayout12)
        Me.TabPageReplaceTicket.Controls.Add(Me.PanelLayout11)
        Me.TabPageReplaceTicket.Controls.Add(Me.PanelLayout10)
        Me.TabPageReplaceTicket.Controls.Add(Me.PanelLayout9)
        Me.TabPageReplaceTicket.Controls.Add(Me.PanelLayout8)
        Me.TabPageReplaceTicket.Controls.Add(Me.LabelReplaceTicket)
        Me.TabPageReplaceTicket.Location = New System.Drawing.Point(0, 0)
        Me.TabPageReplaceTicket.Name = "TabPageReplaceTicket"
        Me.TabPageReplaceTicket.Size = New System.Drawing.Size(312, 459)
        Me.TabPageReplaceTicket.Text = "換單"
        '
        'PanelLayout12
        '
        Me.PanelLayout12.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PanelLayout12.Controls.Add(Me.ButtonReplaceTicket)
        Me.PanelLayout12.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelLayout12.Location = New System.Drawing.Point(0, 170)
        Me.PanelLayout12.Name = "PanelLayout12"
        Me.PanelLayout12.Size = New System.Drawing.Size(312, 40)
        '
        'ButtonReplaceTicket
        '
        Me.ButtonReplaceTicket.Dock = System.Windows.Forms.DockStyle.Right
        Me.ButtonReplaceTicket.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.ButtonReplaceTicket.Location = New System.Drawing.Point(132, 0)
        Me.ButtonReplaceTicket.Name = "ButtonReplaceTicket"
        Me.ButtonReplaceTicket.Size = New System.Drawing.Size(180, 40)
        Me.ButtonReplaceTicket.TabIndex = 0
        Me.ButtonReplaceTicket.Text = "替換"
        '
        'PanelLayout11
        '
        Me.PanelLayout11.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PanelLayout11.Controls.Add(Me.TextBoxReplaceTicket3)
        Me.PanelLayout11.Controls.Add(Me.ButtonClear3)
        Me.PanelLayout11.Controls.Add(Me.LabelReplaceTicket3)
        Me.PanelLayout11.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelLayout11.Location = New System.Drawing.Point(0, 130)
        Me.PanelLayout11.Name = "PanelLayout11"
        Me.PanelLayout11.Size = New System.Drawing.Size(312, 40)
        '
        'TextBoxReplaceTicket3
        '
        Me.TextBoxReplaceTicket3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TextBoxReplaceTicket3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBoxReplaceTicket3.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.TextBoxReplaceTicket3.Location = New System.Drawing.Point(45, 0)
        Me.TextBoxReplaceTicket3.MaxLength = 15
        Me.TextBoxReplaceTicket3.Name = "TextBoxReplaceTicket3"
        Me.TextBoxReplaceTicket3.Size = New System.Drawing.Size(227, 23)
        Me.TextBoxReplaceTicket3.TabIndex = 8
        '
        'ButtonClear3
        '
        Me.ButtonClear3.Dock = System.Windows.Forms.DockStyle.Right
        Me.ButtonClear3.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.ButtonClear3.Location = New System.Drawing.Point(272, 0)
        Me.ButtonClear3.Name = "ButtonClear3"
        Me.ButtonClear3.Size = New System.Drawing.Size(40, 40)
        Me.ButtonClear3.TabIndex = 8
        Me.ButtonClear3.Text = "清空"
        '
        'LabelReplaceTicket3
        '
        Me.LabelReplaceTicket3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LabelReplaceTicket3.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelReplaceTicket3.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.LabelReplaceTicket3.Location = New System.Drawing.Point(0, 0)
        Me.LabelReplaceTicket3.Name = "LabelReplaceTicket3"
        Me.LabelReplaceTicket3.Size = New System.Drawing.Size(45, 40)
        Me.LabelReplaceTicket3.Text = "單號3"
        '
        'PanelLayout10
        '
        Me.PanelLayout10.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PanelLayout10.Controls.Add(Me.TextBoxReplaceTicket2)
        Me.PanelLayout10.Controls.Add(Me.ButtonClear2)
        Me.PanelLayout10.Controls.Add(Me.LabelReplaceTicket2)
        Me.PanelLayout10.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelLayout10.Location = New System.Drawing.Point(0, 90)
        Me.PanelLayout10.Name = "PanelLayout10"
        Me.PanelLayout10.Size = New System.Drawing.Size(312, 40)
        '
        'TextBoxReplaceTicket2
        '
        Me.TextBoxReplaceTicket2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TextBoxReplaceTicket2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBoxReplaceTicket2.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.TextBoxReplaceTicket2.Location = New System.Drawing.Point(45, 0)
        Me.TextBoxReplaceTicket2.MaxLength = 15
        Me.TextBoxReplaceTicket2.Name = "TextBoxReplaceTicket2"
        Me.TextBoxReplaceTicket2.Size = New System.Drawing.Size(227, 23)
        Me.TextBoxReplaceTicket2.TabIndex = 8
        '
        'ButtonClear2
        '
        Me.ButtonClear2.Dock = System.Windows.Forms.DockStyle.Right
        Me.ButtonClear2.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.ButtonClear2.Location = New System.Drawing.Point(272, 0)
        Me.ButtonClear2.Name = "ButtonClear2"
        Me.ButtonClear2.Size = New System.Drawing.Size(40, 40)
        Me.ButtonClear2.TabIndex = 7
        Me.ButtonClear2.Text = "清空"
        '
        'LabelReplaceTicket2
        '
        Me.LabelReplaceTicket2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LabelReplaceTicket2.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelReplaceTicket2.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.LabelReplaceTicket2.Location = New System.Drawing.Point(0, 0)
        Me.LabelReplaceTicket2.Name = "LabelReplaceTicket2"
        Me.LabelReplaceTicket2.Size = New System.Drawing.Size(45, 40)
        Me.LabelReplaceTicket2.Text = "單號2"
        '
        'PanelLayout9
        '
        Me.PanelLayout9.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PanelLayout9.Controls.Add(Me.TextBoxReplaceTicket1)
        Me.PanelLayout9.Controls.Add(Me.LabelReplaceTicket1)
        Me.PanelLayout9.Controls.Add(Me.ButtonClear1)
        Me.PanelLayout9.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelLayout9.Location = New System.Drawing.Point(0, 50)
        Me.PanelLayout9.Name = "PanelLayout9"
        Me.PanelLayout9.Size = New System.Drawing.Size(312, 40)
        '
        'TextBoxReplaceTicket1
        '
        Me.TextBoxReplaceTicket1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TextBoxReplaceTicket1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBoxReplaceTicket1.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.TextBoxReplaceTicket1.Location = New System.Drawing.Point(45, 0)
        Me.TextBoxReplaceTicket1.MaxLength = 15
        Me.TextBoxReplaceTicket1.Name = "TextBoxReplaceTicket1"
        Me.TextBoxReplaceTicket1.Size = New System.Drawing.Size(227, 23)
        Me.TextBoxReplaceTicket1.TabIndex = 6
        '
        'LabelReplaceTicket1
        '
        Me.LabelReplaceTicket1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LabelReplaceTicket1.Dock = System.Windows.Forms.DockStyle.Left
        Me.LabelReplaceTicket1.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.LabelReplaceTicket1.Location = New System.Drawing.Point(0, 0)
        Me.LabelReplaceTicket1.Name = "LabelReplaceTicket1"
        Me.LabelReplaceTicket1.Size = New System.Drawing.Size(45, 40)
        Me.LabelReplaceTicket1.Text = "單號1"
        '
        'ButtonClear1
        '
        Me.ButtonClear1.Dock = System.Windows.Forms.DockStyle.Right
        Me.ButtonClear1.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.ButtonClear1.Location = New System.Drawing.Point(272, 0)
        Me.ButtonClear1.Name = "ButtonClear1"
        Me.ButtonClear1.Size = New System.Drawing.Size(40, 40)
        Me.ButtonClear1.TabIndex = 6
        Me.ButtonClear1.Text = "清空"
        '
        'PanelLayout8
        '
        Me.PanelLayout8.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PanelLayout8.Controls.Add(Me.LabelReplaceTicketInstruction)
        Me.PanelLayout8.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelLayout8.Location = New System.Drawing.Point(0, 20)
        Me.PanelLayout8.Name = "PanelLayout8"
        Me.PanelLayout8.Size = New System.Drawing.Size(312, 30)
        '
        'LabelReplaceTicketInstruction
        '
        Me.LabelReplaceTicketInstruction.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LabelReplaceTicketInstruction.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.LabelReplaceTicketInstruction.ForeColor = System.Drawing.Color.Red
        Me.LabelReplaceTicketInstruction.Location = New System.Drawing.Point(0, 0)
        Me.LabelReplaceTicketInstruction.Name = "LabelReplaceTicketInstruction"
        Me.LabelReplaceTicketInstruction.Size = New System.Drawing.Size(312, 30)
        Me.LabelReplaceTicketInstruction.Text = "請依時段順序輸入需替換之停車單第二條碼"
        '
        'LabelReplaceTicket
        '
        Me.LabelReplaceTicket.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.LabelReplaceTicket.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelReplaceTicket.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.LabelReplaceTicket.ForeColor = System.Drawing.Color.White
        Me.LabelReplaceTicket.Location = New System.Drawing.Point(0, 0)
        Me.LabelReplaceTicket.Name = "LabelReplaceTicket"
        Me.LabelReplaceTicket.Size = New System.Drawing.Size(312, 20)
        Me.LabelReplaceTicket.Text = "一般單替換為身障優惠單"
        Me.LabelReplaceTicket.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'TabAudit
        '
        Me.TabAudit.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.TabAudit.Controls.Add(Me.btnStatistic)
        Me.TabAudit.Controls.Add(Me.txtbxCarNo)
        Me.TabAudit.Controls.Add(Me.lblCarNo)
        Me.TabAudit.Controls.Add(Me.btnComfirmAudit)
        Me.TabAudit.Controls.Add(Me.btnCancelAudit)
        Me.TabAudit.Controls.Add(Me.cmbxAuditSeq)
        Me.TabAudit.Controls.Add(Me.lblAuditSeq)
        Me.TabAudit.Controls.Add(Me.txtbxAudit3rdBCD)
        Me.TabAudit.Controls.Add(Me.lbl3RdBacode)
        Me.TabAudit.Controls.Add(Me.txtbxAuditTickNo)
        Me.TabAudit.Controls.Add(Me.lblAuditTickNo)
        Me.TabAudit.Controls.Add(Me.lblAuditHint)
        Me.TabAudit.Location = New System.Drawing.Point(0, 0)
        Me.TabAudit.Name = "TabAudit"
        Me.TabAudit.Size = New System.Drawing.Size(312, 459)
        Me.TabAudit.Text = "稽核"
        '
        'btnStatistic
        '
        Me.btnStatistic.Location = New System.Drawing.Point(50, 268)
        Me.btnStatistic.Name = "btnStatistic"
        Me.btnStatistic.Size = New System.Drawing.Size(123, 50)
        Me.btnStatistic.TabIndex = 30
        Me.btnStatistic.Text = "今日補格統計"
        '
        'txtbxCarNo
        '
        Me.txtbxCarNo.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtbxCarNo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtbxCarNo.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular)
        Me.txtbxCarNo.Location = New System.Drawing.Point(50, 115)
        Me.txtbxCarNo.Name = "txtbxCarNo"
        Me.txtbxCarNo.Size = New System.Drawing.Size(123, 26)
        Me.txtbxCarNo.TabIndex = 24
        '
        'lblCarNo
        '
        Me.lblCarNo.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular)
        Me.lblCarNo.Location = New System.Drawing.Point(0, 115)
        Me.lblCarNo.Name = "lblCarNo"
        Me.lblCarNo.Size = New System.Drawing.Size(49, 30)
        Me.lblCarNo.Text = "車號:"
        Me.lblCarNo.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'btnComfirmAudit
        '
        Me.btnComfirmAudit.Location = New System.Drawing.Point(167, 200)
        Me.btnComfirmAudit.Name = "btnComfirmAudit"
        Me.btnComfirmAudit.Size = New System.Drawing.Size(70, 50)
        Me.btnComfirmAudit.TabIndex = 17
        Me.btnComfirmAudit.Text = "補格"
        '
        'btnCancelAudit
        '
        Me.btnCancelAudit.Location = New System.Drawing.Point(50, 200)
        Me.btnCancelAudit.Name = "btnCancelAudit"
        Me.btnCancelAudit.Size = New System.Drawing.Size(70, 50)
        Me.btnCancelAudit.TabIndex = 16
        Me.btnCancelAudit.Text = "取消"
        '
        'cmbxAuditSeq
        '
        Me.cmbxAuditSeq.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmbxAuditSeq.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular)
        Me.cmbxAuditSeq.Items.Add("")
        Me.cmbxAuditSeq.Items.Add("02  第二格")
        Me.cmbxAuditSeq.Items.Add("03  第三格")
        Me.cmbxAuditSeq.Items.Add("04  第四格")
        Me.cmbxAuditSeq.Items.Add("05  第五格")
        Me.cmbxAuditSeq.Items.Add("06  第六格")
        Me.cmbxAuditSeq.Items.Add("07  第七格")
        Me.cmbxAuditSeq.Items.Add("08  第八格")
        Me.cmbxAuditSeq.Items.Add("09  第九格")
        Me.cmbxAuditSeq.Items.Add("10  第十格")
        Me.cmbxAuditSeq.Items.Add("11  第十一格")
        Me.cmbxAuditSeq.Items.Add("12  第十二格")
        Me.cmbxAuditSeq.Items.Add("13  第十三格")
        Me.cmbxAuditSeq.Items.Add("14  第十四格")
        Me.cmbxAuditSeq.Items.Add("15  第十五格")
        Me.cmbxAuditSeq.Items.Add("16  第十六格")
        Me.cmbxAuditSeq.Items.Add("17  第十七格")
        Me.cmbxAuditSeq.Items.Add("18  第十八格")
        Me.cmbxAuditSeq.Items.Add("19  第十九格")
        Me.cmbxAuditSeq.Items.Add("20  第二十格")
        Me.cmbxAuditSeq.Location = New System.Drawing.Point(50, 155)
        Me.cmbxAuditSeq.Name = "cmbxAuditSeq"
        Me.cmbxAuditSeq.Size = New System.Drawing.Size(123, 27)
        Me.cmbxAuditSeq.TabIndex = 15
        '
        'lblAuditSeq
        '
        Me.lblAuditSeq.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular)
        Me.lblAuditSeq.Location = New System.Drawing.Point(0, 155)
        Me.lblAuditSeq.Name = "lblAuditSeq"
        Me.lblAuditSeq.Size = New System.Drawing.Size(49, 30)
        Me.lblAuditSeq.Text = "格數:"
        Me.lblAuditSeq.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtbxAudit3rdBCD
        '
        Me.txtbxAudit3rdBCD.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtbxAudit3rdBCD.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtbxAudit3rdBCD.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular)
        Me.txtbxAudit3rdBCD.Location = New System.Drawing.Point(50, 75)
        Me.txtbxAudit3rdBCD.Name = "txtbxAudit3rdBCD"
        Me.txtbxAudit3rdBCD.Size = New System.Drawing.Size(187, 26)
        Me.txtbxAudit3rdBCD.TabIndex = 12
        '
        'lbl3RdBacode
        '
        Me.lbl3RdBacode.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular)
        Me.lbl3RdBacode.Location = New System.Drawing.Point(0, 75)
        Me.lbl3RdBacode.Name = "lbl3RdBacode"
        Me.lbl3RdBacode.Size = New System.Drawing.Size(49, 30)
        Me.lbl3RdBacode.Text = "稽核:"
        Me.lbl3RdBacode.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtbxAuditTickNo
        '
        Me.txtbxAuditTickNo.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtbxAuditTickNo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtbxAuditTickNo.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular)
        Me.txtbxAuditTickNo.Location = New System.Drawing.Point(50, 35)
        Me.txtbxAuditTickNo.Name = "txtbxAuditTickNo"
        Me.txtbxAuditTickNo.Size = New System.Drawing.Size(187, 26)
        Me.txtbxAuditTickNo.TabIndex = 7
        '
        'lblAuditTickNo
        '
        Me.lblAuditTickNo.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular)
        Me.lblAuditTickNo.Location = New System.Drawing.Point(0, 35)
        Me.lblAuditTickNo.Name = "lblAuditTickNo"
        Me.lblAuditTickNo.Size = New System.Drawing.Size(49, 30)
        Me.lblAuditTickNo.Text = "單號:"
        Me.lblAuditTickNo.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblAuditHint
        '
        Me.lblAuditHint.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblAuditHint.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblAuditHint.ForeColor = System.Drawing.Color.Red
        Me.lblAuditHint.Location = New System.Drawing.Point(0, 0)
        Me.lblAuditHint.Name = "lblAuditHint"
        Me.lblAuditHint.Size = New System.Drawing.Size(312, 30)
        Me.lblAuditHint.Text = "請輸入需補格之停車單單號與稽核條碼"
        Me.lblAuditHint.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'PanelTicketClass
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.Controls.Add(Me.TabControlTicket)
        Me.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Regular)
        Me.Name = "PanelTicketClass"
        Me.Size = New System.Drawing.Size(320, 480)
        Me.PanelSectionSelect.ResumeLayout(False)
        Me.PanelLayout1.ResumeLayout(False)
        Me.PanelTicketIssue.ResumeLayout(False)
        Me.PanelLayout7.ResumeLayout(False)
        Me.PanelLayout4.ResumeLayout(False)
        Me.PanelLayout5.ResumeLayout(False)
        Me.PanelLayout13.ResumeLayout(False)
        Me.PanelLayout6.ResumeLayout(False)
        Me.PanelLayout3.ResumeLayout(False)
        Me.TabControlTicket.ResumeLayout(False)
        Me.TabPageSectionSelect.ResumeLayout(False)
        Me.TabPageTicketIssue.ResumeLayout(False)
        Me.TabPageReplaceTicket.ResumeLayout(False)
        Me.PanelLayout12.ResumeLayout(False)
        Me.PanelLayout11.ResumeLayout(False)
        Me.PanelLayout10.ResumeLayout(False)
        Me.PanelLayout9.ResumeLayout(False)
        Me.PanelLayout8.ResumeLayout(False)
        Me.TabAudit.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
