' Runs the parking-ticket panel's space navigation: the constructor loads region and section lists
' and vehicle lists, then checks the data files it depends on. The previous and next buttons, the
' section combo and the space box resolve a space number through GT and show the ticket already on
' that space. The Shared flags MotorClick and MotorClick_Luye switch between car and motorcycle
' behaviour in these handlers. TabLock turns the barcode scanner on or off by tab, and may push
' the selection back to another tab.
#Region " Imports "


Imports RALVAVEL.Utility
Imports System.IO
#End Region
Partial Public Class PanelTicketClass
    Inherits System.Windows.Forms.UserControl

    Private WithEvents lblAuditTickNo As System.Windows.Forms.Label
    Private WithEvents lblAuditHint As System.Windows.Forms.Label
    Private WithEvents lblAuditSeq As System.Windows.Forms.Label
    Private WithEvents lbl3RdBacode As System.Windows.Forms.Label
    Private WithEvents btnCancelAudit As System.Windows.Forms.Button
    Private WithEvents btnComfirmAudit As System.Windows.Forms.Button
    Private WithEvents lblCarNo As System.Windows.Forms.Label
    Private WithEvents btnStatistic As System.Windows.Forms.Button

#Region " Variables "
    ''' <summary>
    ''' When True, the space navigation buttons do nothing, and ResetTicketIssue leaves the space
    ''' box's Enabled state unchanged.
    ''' </summary>
    Public Shared MotorClick As Boolean = False
    ''' <summary>
    ''' Set by ComboBoxParkSections_SelectedIndexChanged to record whether the motorcycle lists and
    ''' colours are currently loaded.
    ''' </summary>
    Public Shared MotorClick_Luye As Boolean = False
    Public Shared MotorCurrentSum As Integer = 30

    Public Shared StopNewTicketTime As Integer = 10 'default 10 minutes before stop operation

    Public Shared StopStampTicketTime As Integer = 10 'default 10 minutes before stop operation

    Public Shared FreeCarYN As Boolean = False
    Public Shared FreeCar_Journalist_YN As Boolean = False

    Public Shared StampTicketLock As Boolean = False

    Public Shared DisabilityUsedSlot As Integer = -1  '-1 not feature 0~3 free slot

#End Region

    ''' <summary>
    ''' GT is assigned before any Load call because each loader reads from it. The Timer stays off
    ''' until the lists are loaded and the form is shown, so no tick runs against half-built
    ''' controls.
    ''' </summary>
    Public Sub New(ByVal GT_DataAccess As GT_DataAccessClass)

        ' 此為設計工具所需的呼叫。
        InitializeComponent()

        ' 在 InitializeComponent() 呼叫之後加入任何初始設定。
        Timer.Enabled = False
        GT = GT_DataAccess
        LabelTicketIssueTitleBar.Text = "停車開單(" & GT.LoginEmployeeID & GT.LoginEmployeeName & ")"
        Me.Hide()

        LoadParkRoadSections()
        LoadVehicleType()
        LoadVehicleMake()
        LoadVehicleColor()
        ' ResetTicketIssue sets each vehicle combo's SelectedIndex to 0, so it must run after the
        ' three vehicle lists are loaded.
        ResetTicketIssue()

        Call readmax60txt(Device.GetAppPath & "\max60.txt")

        Me.Show()


        Timer.Enabled = True


        ShowRoadSelection()
        ' The scanner belongs to the main form and is shared. It starts disabled because the
        ' road-selection tab (index 0) is shown first.
        BarcodeScanner = My.Forms.GT_main.BarcodeScanner
        BarcodeScanner.EnableScanner(False)

        ' The schema and database-file checks below only warn the user. Construction continues
        ' whatever they find.
        If GT.CheckGT_BankPaymentSchema = False Then
            MsgBox("檢查銀行代扣繳車號清單出現錯誤，請檢查相關資料表是否存在!")
        End If
        Conn1 = New SqlServerCe.SqlCeConnection("Data Source=\SDMMC\CancelCar.sdf;password=YOUR_DB_PASSWORD")
        Conn2 = New SqlServerCe.SqlCeConnection("Data Source=\SDMMC\CancelCarUpdate.sdf;password=YOUR_DB_PASSWORD")

        Dim mesg As String
        mesg = CheckCancelCarDBExist()
        If mesg <> "" Then
            MsgBox(mesg)
        End If
        If IO.File.Exists(GT.DataPath & "\TheftCar.sdf") = False Then
            MsgBox("失竊車主檔資料庫TheftCar.sdf不存在!")
        End If
        If IO.File.Exists(GT.DataPath & "\TheftCarUpdate.sdf") = False Then
            MsgBox("失竊車更新檔資料庫TheftCarUpdate.sdf不存在!")
        End If

        ' The lock state is read once, for the employee who is logged in.
        StampTicketLock = GT.CheckStampTicketLock(GT.LoginEmployeeID)

        GT.Init_Luye_Info()
    End Sub
    ''' <summary>
    ''' Each trimmed, non-empty line becomes a key in the shared max60data collection with the value
    ''' True. Any exception raised while reading or adding lands in the single catch message, and
    ''' lines added before the failure stay in the collection.
    ''' </summary>
    Private Sub readmax60txt(ByVal filename As String)
        Dim datalist As String = ""
        Try

            If IO.File.Exists(filename) Then
                Dim count As Integer = 0
                Using rel As StreamReader = New StreamReader(filename)
                    While Not rel.EndOfStream
                        datalist = rel.ReadLine
                        If datalist.Trim.Length > 0 Then
                            GT_DataAccessClass.max60data.Add(datalist.Trim, True)

                            count = count + 1
                        End If

                    End While
                    rel.Close()

                End Using
            Else
                MsgBox("max60.txt不存在，請檢查!", vbOKOnly + vbExclamation)
            End If
        Catch ex As Exception
            MsgBox("讀取max60.txt出現錯誤，請檢查!", vbOKOnly + vbExclamation)
        End Try
    End Sub
    ''' <summary>
    ''' Clears plate and status and puts each vehicle combo back on its first item. Each combo
    ''' therefore needs at least one item.
    ''' </summary>
    Public Sub ResetTicketIssue()
        TextBoxCarPlate.Text = ""
        LabelSpaceStatus.Text = ""
        ComboBoxCarColor.SelectedIndex = 0
        ComboBoxCarMake.SelectedIndex = 0
        ComboBoxCarType.SelectedIndex = 0


        If MotorClick = False Then
            TextBoxParkSpace.Enabled = True
        End If

        TextBoxCarPlate.Focus()
    End Sub
#Region " Screens Switches "


#Region " Controls Event"
    ''' <summary>
    ''' Only upper-case A–Z, digits and '-' survive, so lower-case letters are removed rather than
    ''' converted. Each Replace removes every copy of that character, and writing Text raises this
    ''' event again on the shortened text.
    ''' </summary>
    Private Sub TextBoxCarPlate_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxCarPlate.TextChanged
        Dim allowedChars As String = "ABCDEFGHIJKLMNOPQRSTUVWXYZ0123456789-"
        For Each c As Char In TextBoxCarPlate.Text.ToCharArray
            If (Not allowedChars.Contains(c)) Then
                TextBoxCarPlate.Text = TextBoxCarPlate.Text.Replace(c, "")
            End If
        Next
    End Sub
    ''' <summary>
    ''' Builds the filtered string first and writes Text only once, so at most one extra TextChanged
    ''' follows. For example, "12a3" becomes "123".
    ''' </summary>
    Private Sub TextBoxParkSpace_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxParkSpace.TextChanged
        Dim allowedChars As String = "0123456789"
        Dim filtered As String
        filtered = TextBoxParkSpace.Text
        For Each c As Char In filtered.ToCharArray
            If (Not allowedChars.Contains(c)) Then
                filtered = filtered.Replace(c, "")
            End If
        Next
        TextBoxParkSpace.Text = filtered
    End Sub
    Private Sub TextBoxParkSpace_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxParkSpace.LostFocus
        ' The section combo's value has the form "Region|Section". Index 1 of the split requires
        ' the pipe to be there.
        Dim selectedValue As String = ComboBoxParkSections.SelectedValue.ToString
        Dim RegionID As String = selectedValue.Split("|")(0)
        Dim SectionID As String = ComboBoxParkSections.SelectedValue.ToString.Split("|")(1)
        Dim SpaceNo As String
        SpaceNo = TextBoxParkSpace.Text
        ' GT expands the typed number into the full space ID for the section, or returns an empty
        ' string when the space is not in that section.
        SpaceNo = GT.GetFullParkingSpaceID(RegionID, SectionID, SpaceNo)
        ' An empty result means the typed number is not a space in this section; the typed text
        ' stays and the status turns red. A valid space clears the status.
        If SpaceNo = "" Then
            LabelSpaceStatus.Text = "無效格"
            LabelSpaceStatus.ForeColor = Color.Red
        Else
            TextBoxParkSpace.Text = SpaceNo
            LabelSpaceStatus.Text = ""
        End If
    End Sub

#End Region
    ''' <summary>
    ''' The button is disabled while the lookup runs so that repeated taps cannot start overlapping
    ''' navigation. It is re-enabled at the end.
    ''' </summary>
    Private Sub ButtonParkSpacePrevious_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonParkSpacePrevious.Click
        If MotorClick = True Then
            Exit Sub
        End If

        ButtonParkSpacePrevious.Enabled = False
        Dim selectedValue As String = ComboBoxParkSections.SelectedValue.ToString
        Dim selectRegion As String = selectedValue.Split("|")(0)
        Dim selectSection As String = ComboBoxParkSections.SelectedValue.ToString.Split("|")(1)
        Dim NewSpaceNo As String = GT.GetPrevParkingSpace(selectRegion, selectSection, TextBoxParkSpace.Text)

        If MotorClick = False Then

            ' "0000" is the start value that motorcycle mode uses. In car mode it is stepped over
            ' by asking once more for the space before it.
            If NewSpaceNo = "0000" Then
                NewSpaceNo = GT.GetPrevParkingSpace(selectRegion, selectSection, NewSpaceNo)
            End If
        End If


        TextBoxParkSpace.Text = NewSpaceNo
        ' If a ticket already exists on the space, its plate, vehicle details and next-slot status
        ' are shown. Otherwise the form is reset for a new ticket.
        Dim Ticket As GT_DataSet.GT_TicketRow = GT.GetTicketByParkingSpace(selectRegion, selectSection, NewSpaceNo)
        If Not Ticket Is Nothing Then
            ' A return of 0 means the ticket has no slot left for today.
            Dim NextSlot As Integer = GT.FindNextTicketSlot(Ticket)
            TextBoxCarPlate.Text = Ticket.CarPlateNo
            If NextSlot = 0 Then
                LabelSpaceStatus.Text = "時段結束"
                LabelSpaceStatus.ForeColor = Color.Red
            Else
                ' A slot above MaxTicketSlot means the next period needs a new ticket. The slot
                ' value is compared against minutes since midnight: at 10:30 (630), a slot value
                ' of 660 shows red because that period has not yet started, while 600 shows green.
                LabelSpaceStatus.Text = IIf(NextSlot > GT.MaxTicketSlot, "下段新單", "下段") & GT_DataAccessClass.Time(Ticket(NextSlot))
                If Ticket(NextSlot) > Math.Floor(Now.TimeOfDay.TotalMinutes) Then
                    LabelSpaceStatus.ForeColor = Color.Red
                Else
                    LabelSpaceStatus.ForeColor = Color.Green
                End If
            End If
            ComboBoxCarColor.SelectedValue = Ticket.CarColor
            ComboBoxCarMake.SelectedValue = Ticket.CarMake
            ComboBoxCarType.SelectedValue = Ticket.CarType
        Else
            ResetTicketIssue()
        End If
        ' Focus returns to the space box with the caret after the last character, so the user can
        ' keep editing or navigating.
        TextBoxParkSpace.Focus()
        TextBoxParkSpace.Select(TextBoxParkSpace.Text.Length, 0)
        ButtonParkSpacePrevious.Enabled = True
    End Sub
    ''' <summary>
    ''' Mirrors ButtonParkSpacePrevious_Click, stepping forward instead. In car mode "0000" is
    ''' skipped by asking for the next space once more.
    ''' </summary>
    Private Sub ButtonParkSpaceNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonParkSpaceNext.Click
        If MotorClick = True Then
            Exit Sub
        End If
        ButtonParkSpaceNext.Enabled = False
        Dim selectedValue As String = ComboBoxParkSections.SelectedValue.ToString
        Dim selectRegion As String = selectedValue.Split("|")(0)
        Dim selectSection As String = ComboBoxParkSections.SelectedValue.ToString.Split("|")(1)
        Dim NewSpaceNo As String = GT.GetNextParkingSpace(selectRegion, selectSection, TextBoxParkSpace.Text)
        If MotorClick = False Then
            If NewSpaceNo = "0000" Then
                NewSpaceNo = GT.GetNextParkingSpace(selectRegion, selectSection, NewSpaceNo)
            End If
        End If

        TextBoxParkSpace.Text = NewSpaceNo
        Dim Ticket As GT_DataSet.GT_TicketRow = GT.GetTicketByParkingSpace(selectRegion, selectSection, NewSpaceNo)
        If Not Ticket Is Nothing Then
            Dim NextSlot As Integer = GT.FindNextTicketSlot(Ticket)
            TextBoxCarPlate.Text = Ticket.CarPlateNo
            If NextSlot = 0 Then
                LabelSpaceStatus.Text = "時段結束"
                LabelSpaceStatus.ForeColor = Color.Red
            Else
                LabelSpaceStatus.Text = IIf(NextSlot > GT.MaxTicketSlot, "下段新單", "下段") & GT_DataAccessClass.Time(Ticket(NextSlot))
                If Ticket(NextSlot) > Math.Floor(Now.TimeOfDay.TotalMinutes) Then
                    LabelSpaceStatus.ForeColor = Color.Red
                Else
                    LabelSpaceStatus.ForeColor = Color.Green
                End If
            End If
            ComboBoxCarColor.SelectedValue = Ticket.CarColor
            ComboBoxCarMake.SelectedValue = Ticket.CarMake
            ComboBoxCarType.SelectedValue = Ticket.CarType
        Else
            ResetTicketIssue()
        End If
        TextBoxParkSpace.Focus()
        TextBoxParkSpace.Select(TextBoxParkSpace.Text.Length, 0)
        ButtonParkSpaceNext.Enabled = True
    End Sub
    Private Sub ComboBoxParkSections_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxParkSections.SelectedIndexChanged
        Dim SelectedValue As String = ComboBoxParkSections.SelectedValue.ToString
        Dim RegionID As String = SelectedValue.Split("|")(0)
        Dim SectionID As String = ComboBoxParkSections.SelectedValue.ToString.Split("|")(1)
        ' In motorcycle mode the section starts at "0000". Otherwise an empty current space asks
        ' GT for the first space of the section.
        If MotorClick = True Then
            TextBoxParkSpace.Text = "0000"
        Else
            TextBoxParkSpace.Text = GT.GetNextParkingSpace(RegionID, SectionID, "")
        End If

        ' The ']' is stripped before both lookups. Sections that are registered and typed "M" get
        ' the pink layout and the motorcycle lists; every other section gets the light-blue layout
        ' and the standard car lists.
        If GT.Check_Luye_Section(SectionID.Replace("]", "")) > 0 And GT.Get_Luye_Section_Car_Type(SectionID.Replace("]", "")) = "M" Then

            Me.PanelLayout2.BackColor = Color.FromArgb(255, 0, 153)
            Me.PanelLayout3.BackColor = Color.FromArgb(255, 0, 153)
            Me.PanelLayout4.BackColor = Color.FromArgb(255, 0, 153)
            Me.PanelLayout5.BackColor = Color.FromArgb(255, 0, 153)
            Me.PanelLayout6.BackColor = Color.FromArgb(255, 0, 153)
            Me.PanelLayout13.BackColor = Color.FromArgb(255, 0, 153)
            Me.PanelTicketIssue.BackColor = Color.FromArgb(255, 0, 153)
            Me.LabelParkSections.BackColor = Color.FromArgb(255, 0, 153)
            Me.LabelParkSpaceVehiclePlate.BackColor = Color.FromArgb(255, 0, 153)
            Me.LabelClock.BackColor = Color.FromArgb(255, 0, 153)
            LoadVehicleTypeMoto()
            LoadVehicleMakeMoto()
            LoadVehicleColorMoto()
            MotorClick_Luye = True
        Else
            Me.PanelLayout2.BackColor = Color.FromArgb(192, 224, 255)
            Me.PanelLayout3.BackColor = Color.FromArgb(192, 224, 255)
            Me.PanelLayout4.BackColor = Color.FromArgb(192, 224, 255)
            Me.PanelLayout5.BackColor = Color.FromArgb(192, 224, 255)
            Me.PanelLayout6.BackColor = Color.FromArgb(192, 224, 255)
            Me.PanelLayout13.BackColor = Color.FromArgb(192, 224, 255)
            Me.PanelTicketIssue.BackColor = Color.FromArgb(192, 224, 255)
            Me.LabelParkSections.BackColor = Color.FromArgb(192, 224, 255)
            Me.LabelParkSpaceVehiclePlate.BackColor = Color.FromArgb(192, 224, 255)
            Me.LabelClock.BackColor = Color.FromArgb(192, 224, 255)
            LoadVehicleType()
            LoadVehicleMake()
            LoadVehicleColor()
            MotorClick_Luye = False
        End If
    End Sub
    ''' <summary>
    ''' Tab 0 is road selection, and selecting it also disables the scanner through TabLock.
    ''' </summary>
    Private Sub ShowRoadSelection()
        TabControlTicket.SelectedIndex = 0
    End Sub
    ''' <summary>
    ''' Clears the form first so that values left from the previous space are not shown when the
    ''' issue tab opens.
    ''' </summary>
    Private Sub ShowTicketIssue()
        ResetTicketIssue()
        TabPageTicketIssue.Enabled = True
        TabControlTicket.SelectedIndex = 1
    End Sub

    ''' <summary>
    ''' Handles every tab change, and some cases set SelectedIndex again, which runs this handler
    ''' once more with the new index.
    ''' </summary>
    Private Sub TabLock(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabControlTicket.SelectedIndexChanged
        ' The scanner is fetched here as well, because the tab can change before the constructor
        ' assigns it.
        If BarcodeScanner Is Nothing Then BarcodeScanner = My.Forms.GT_main.BarcodeScanner
        Select Case TabControlTicket.SelectedIndex
            Case 0  '劃位
                BarcodeScanner.EnableScanner(False)
            Case 1  '設單
                SetButtonStrip()
                ' The touch keyboard is created once, on the first visit to the issue tab, and
                ' then attached to the plate box.
                If Touchkey Is Nothing Then
                    Touchkey = New ControlTouchkey(PanelTouchkey)
                    Touchkey.Watch(TextBoxCarPlate)
                End If
                ' With no sections to choose from, the issue tab cannot be used, so the selection
                ' goes back to road selection (tab 0).
                If ComboBoxParkSections.Items.Count = 0 Then
                    TabControlTicket.SelectedIndex = 0
                    Exit Sub
                End If
                BarcodeScanner.EnableScanner(True)
            Case 2  '驗票開單
                BarcodeScanner.EnableScanner(True)
            ' Tab 3 never stays selected: the scanner is enabled and the selection is moved to tab
            ' 1, which runs the tab 1 case.
            Case 3  '銷單
                BarcodeScanner.EnableScanner(True)
                TabControlTicket.SelectedIndex = 1
        End Select
    End Sub

    ''' <summary>
    ''' Builds a two-level tree of regions and their sections, each ordered by ID. A section is
    ''' checked when the user's section string contains "Region|Section", and its region node is
    ''' expanded.
    ''' </summary>
    Private Sub LoadParkRoadSections()
        Dim ParkRoadSections As String = GT.UserSections
        With TreeViewParkRoadSections
            Dim RegionRow As GT_DataSet.GT_RegionRow
            Dim SectionRow As GT_DataSet.GT_SectionRow
            Dim node, section As TreeNode, selected As Boolean
            .Nodes.Clear()
            .BeginUpdate()
            For Each RegionRow In GT.GetRegions().Select("", "RegionID")
                ' Hyphens are removed from both the ID and the name, so the only hyphen in a node
                ' label is the one between ID and name.
                node = .Nodes.Add(RegionRow.RegionID.Replace("-", "") & "-" & RegionRow.RegionName.Replace("-", ""))
                For Each SectionRow In GT.GetSections().Select("RegionID = '" & RegionRow.RegionID & "'", "SectionID")
                    selected = ParkRoadSections.Contains(RegionRow.RegionID & "|" & SectionRow.SectionID)
                    section = node.Nodes.Add(SectionRow.SectionID.Replace("-", "") & "-" & SectionRow.SectionName.Replace("-", ""))
                    section.Checked = selected
                    If selected Then node.Expand()
                Next
            Next
            .EndUpdate()
        End With
    End Sub
    Private Sub TreeViewParkRoadSections_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TreeViewParkRoadSections.AfterSelect
        ' Tapping a node toggles its checkbox. Clearing the selection lets the next tap on the
        ' same node raise AfterSelect again.
        e.Node.Checked = Not e.Node.Checked
        TreeViewParkRoadSections.SelectedNode = Nothing
    End Sub
#End Region

End Class
