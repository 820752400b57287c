''' <summary>
''' The ticket panel: login, statistics, the error log of a handler's error, road selection, spaces
''' and hardware keys, motorcycle mode, touch keypad, clock line, and scanning on the panel's tabs
''' and in 設定 through the scanner stand-in.
''' </summary>
Public Class PanelTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit makes a new instance of this class for each test and disposes it afterwards, so the
    ''' main form is closed on the UI thread after every test and the next test opens its own
    ''' through StartMain.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        UI.Run(AddressOf CloseMain)
    End Sub

    ''' <summary>登入 from the menu through the login dialog: the texts of the boxes and dialogs.</summary>
    Private Function LogIn(ByVal Main As GT_main, ByVal EmpID As String, ByVal Password As String) As List(Of String)
        ' The answer is registered before the menu click because the login dialog is modal. The
        ' PerformClick below returns only after the dialog closes, and Acting makes the typing and
        ' the button click run while the dialog is being shown.
        Using Answers As New Dialogs(Acting(Of FormLogin)(Sub(f)
                f.TextBoxEmployeeNumber.Text = EmpID
                f.TextBoxPassword.Text = Password
                f.ButtonLogin.PerformClick()
            End Sub))
            Main.MainMenuItemLogin.PerformClick()
            ' Texts holds every dialog and box shown while the Using block was open, in order. For
            ' a failed login it is the dialog's caption followed by the message box; a refusal
            ' before the dialog opens gives just the box.
            Return Answers.Texts
        End Using
    End Function

    ''' <summary>A fresh start logged in as 1001, with the given sections (of region A1) tapped and confirmed when any.</summary>
    Private Function Panel(ByVal ExtraSQL As String, ByVal ParamArray Sections() As String) As PanelTicketClass
        ' Each panel starts from a new database with ExtraSQL run on it, so tickets inserted by
        ' one test never reach another.
        NewDatabase(ExtraSQL)
        Dim Main As GT_main = StartMain()
        LogIn(Main, "1001", "1234")
        If Sections.Length > 0 Then
            ' Only the children of the first root node (region A1) are walked. A node is picked
            ' when the text before its first hyphen is in Sections, e.g. "S01" from "S01-中正路".
            ' Setting SelectedNode is how a tap on that section is made.
            For Each Node As TreeNode In Main.PanelTicket.TreeViewParkRoadSections.Nodes(0).Nodes
                If Sections.Contains(Node.Text.Split("-"c)(0)) Then Main.PanelTicket.TreeViewParkRoadSections.SelectedNode = Node
            Next
            ' Confirming is skipped when no section is given. The panel then stays on its
            ' section-select tab, which the road-selection test starts from.
            Main.PanelTicket.ButtonSectionSelected.PerformClick()
        End If
        Return Main.PanelTicket
    End Function

    ''' <summary>A hardware key press, through the keyboard stand-in to the window under the pointer (no window manager here).</summary>
    Private Sub Press(ByVal Key As VirtualKeyStates)
        ' The pointer is moved to a fixed point inside the main form because the key event reaches
        ' the window under the pointer. There is no window manager to route it by focus.
        Cursor.Position = Global.RALVAVEL.My.MyProject.Forms.GT_main.PointToScreen(New Drawing.Point(100, 100))
        ' Only a key-down is sent (flags 0). The Byte conversion fits the key code to
        ' keybd_event's first parameter.
        Device.keybd_event(CByte(Key), 0, 0, 0)
    End Sub

    Private Declare Function XOpenDisplay Lib "libX11.so.6" (ByVal Name As IntPtr) As IntPtr
    Private Declare Function XTestFakeButtonEvent Lib "libXtst.so.6" (ByVal Display As IntPtr, ByVal Button As Integer, ByVal Press As Boolean, ByVal Delay As IntPtr) As Integer
    Private Declare Function XCloseDisplay Lib "libX11.so.6" (ByVal Display As IntPtr) As Integer

    ''' <summary>A real click (XTest) in the middle of the control.</summary>
    Private Sub Click(ByVal Target As Control)
        ' Integer division picks the centre. For example, a 120 by 40 control is clicked at (60,
        ' 20) in its own coordinates, which are then turned into screen coordinates.
        Cursor.Position = Target.PointToScreen(New Drawing.Point(Target.Width \ 2, Target.Height \ 2))
        ' IntPtr.Zero opens the default X display. Button 1 is the left button, so a press and a
        ' release with no delay make one click. The click reaches the form from the message loop,
        ' not from the test's own call.
        Dim Display As IntPtr = XOpenDisplay(IntPtr.Zero)
        XTestFakeButtonEvent(Display, 1, True, IntPtr.Zero)
        XTestFakeButtonEvent(Display, 1, False, IntPtr.Zero)
        XCloseDisplay(Display)
    End Sub

    ''' <summary>A tap on a touch key: the key takes the focus, then is clicked.</summary>
    Private Sub Tap(ByVal Keypad As ControlTouchkey, ByVal Key As String)
        ' First throws when no button has exactly that text, so a misspelt key fails the test at
        ' once.
        Dim Button As Button = Keypad.Controls.OfType(Of Button)().First(Function(b) b.Text = Key)
        ' The key takes the focus first, as a real tap would, so the keypad must still act on the
        ' box that was focused before the tap.
        Button.Focus()
        Button.PerformClick()
    End Sub

    ''' <summary>Today's tickets: 1001 issued and stamped one, 1002 issued one, 1001 stamped a follow-up ticket; one of yesterday.</summary>
    Private Const Tickets As String =
        "INSERT INTO GT_Ticket (Barcode1, Barcode2, ParkingDate, RegionID, SectionID, ParkingSpaceNo, CarPlateNo, CarMake, CarColor, CarType, RateType, S1_StartTime, S1_StampTime, S1_EmpID, S2_StartTime, S2_StampTime, S2_EmpID, S3_StartTime) VALUES ('1', 'A1S010002000001', datetime('now', 'localtime'), 'A1', 'S01', '0002', 'AAA-111', '01', '01', '1', 1, 480, 480, '1001', 510, 512, '1001', 540);" & vbLf &
        "INSERT INTO GT_Ticket (Barcode1, Barcode2, ParkingDate, RegionID, SectionID, ParkingSpaceNo, CarPlateNo, CarMake, CarColor, CarType, RateType, S1_StartTime, S1_StampTime, S1_EmpID, S2_StartTime) VALUES ('1', 'A1S010003000002', datetime('now', 'localtime'), 'A1', 'S01', '0003', 'BBB-222', '01', '01', '1', 1, 480, 480, '1002', 510);" & vbLf &
        "INSERT INTO GT_Ticket (Barcode1, Barcode2, ParkingDate, RegionID, SectionID, ParkingSpaceNo, CarPlateNo, CarMake, CarColor, CarType, RateType, S1_StartTime, S1_StampTime, S1_EmpID) VALUES ('1', 'A1S010004000003', datetime('now', 'localtime'), 'A1', 'S01', '0004', 'CCC-333', '01', '01', '1', 1, 540, 545, '1001');" & vbLf &
        "INSERT INTO GT_Ticket (Barcode1, Barcode2, ParkingDate, RegionID, SectionID, ParkingSpaceNo, CarPlateNo, CarMake, CarColor, CarType, RateType, S1_StartTime, S1_StampTime, S1_EmpID) VALUES ('1', 'A1S010005000004', datetime('now', 'localtime', '-1 day'), 'A1', 'S01', '0005', 'DDD-444', '01', '01', '1', 1, 480, 480, '1001');"

    <Fact>
    Public Sub RightLoginOpensTheTicketPanelForTheEmployee()
        UI.Run(Sub()
                   NewDatabase()
                   Dim Main As GT_main = StartMain()
                   ' The first text shown is the login dialog's caption. After a good login, the
                   ' panel opens on the section-select tab, with the employee number in the title.
                   Assert.Equal("開單系統登入", LogIn(Main, "1001", "1234")(0))
                   Assert.True(Main.PanelTicket.Visible)
                   Assert.Equal("停車開單(1001王小明)", Main.PanelTicket.LabelTicketIssueTitleBar.Text)
                   Assert.Same(Main.PanelTicket.TabPageSectionSelect, Main.PanelTicket.TabControlTicket.SelectedTab)
               End Sub)
    End Sub

    <Fact>
    Public Sub LoginClickedBeforeTheDataIsReadWaitsForItWhileTheDialogKeepsRunning()
        UI.Run(Sub()
                   NewDatabase()
                   Dim Main As GT_main = StartMain()
                   ' With IsInitialized False, the login must wait. A pool thread sets it back to
                   ' True after one second.
                   Main.GT.IsInitialized = False
                   ' TicksWhileWaiting starts at -1, so the test also fails if the pool thread
                   ' never records a count.
                   Dim Ticks As Integer = 0, TicksWhileWaiting As Integer = -1
                   Using Beat As New Timer With {.Interval = 20}
                       AddHandler Beat.Tick, Sub() Ticks += 1
                       Beat.Start()
                       Using Answers As New Dialogs(Acting(Of FormLogin)(Sub(f)
                               f.TextBoxEmployeeNumber.Text = "1001"
                               f.TextBoxPassword.Text = "1234"
                               ' Ticks is reset inside the dialog, so only timer ticks after the
                               ' wait begins are counted.
                               Ticks = 0
                               Threading.ThreadPool.QueueUserWorkItem(Sub()
                                                                          Threading.Thread.Sleep(1000)
                                                                          TicksWhileWaiting = Ticks
                                                                          Main.GT.IsInitialized = True
                                                                      End Sub)
                               f.ButtonLogin.PerformClick()
                           End Sub))
                           Main.MainMenuItemLogin.PerformClick()
                       End Using
                   End Using
                   ' A WinForms timer ticks only while messages are pumped on its thread. A
                   ' positive count therefore shows that the login's wait kept handling messages.
                   Assert.True(TicksWhileWaiting > 0, "No message was handled while the login waited.")
                   Assert.True(Main.PanelTicket.Visible)
               End Sub)
    End Sub

    <Fact>
    Public Sub AnErrorInAClickedHandlerIsLoggedUnderSDMMCErrorReportedAndEndsTheProgram()
        UI.Run(Sub()
                   ' No theft-car databases: 新單's stolen-car check cannot open them.
                   Dim Ticket As PanelTicketClass = Panel("", "S01")
                   Dim Main As GT_main = Global.RALVAVEL.My.MyProject.Forms.GT_main
                   ' The form fills the working area so that the button lies on screen under the
                   ' pointer for the real click.
                   Main.Bounds = Screen.PrimaryScreen.WorkingArea
                   Ticket.TextBoxParkSpace.Text = "0003"
                   Ticket.TextBoxCarPlate.Text = "ABC-1234"
                   ' The error folder is removed first so that the log read below can only be the
                   ' one written by this click.
                   If IO.Directory.Exists("/SDMMC/Error") Then IO.Directory.Delete("/SDMMC/Error", True)
                   Using Answers As New Dialogs()
                       Click(Ticket.ButtonNewTicket)
                       ' Ending the program disposes the main form. The shown texts go into the
                       ' failure message so that an unexpected box can be seen.
                       Assert.True(WaitFor(Function() Main.IsDisposed), Answers.ToString)
                       ' Exactly one box may appear. Its fixed prefix is cut off, leaving the log
                       ' path, which must be a backslash path of twelve digits plus ".txt".
                       Dim Log As String = Answers.Texts.Single().Substring("錯誤發生，詳細請開".Length)
                       Assert.Matches("^\\SDMMC\\Error\\\d{12}\.txt$", Log)
                       ' The backslashes are turned into forward slashes so that the path can be
                       ' opened on this file system. The log's lines are then the release date,
                       ' the error kind and the exception message.
                       Dim Lines As String() = IO.File.ReadAllLines(Log.Replace("\", "/"))
                       Assert.Equal(GT_main.GTApplicationReleaseDate, Lines(0))
                       Assert.Equal("UnexpectedCrash", Lines(1))
                       Assert.StartsWith("The database file cannot be found", Lines(2))
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub LoginIsRefusedWithoutMachineIDOrPrinterAndForAWrongPasswordOrAnInactiveEmployee()
        UI.Run(Sub()
                   ' A machine ID of 'XXXX' makes login refuse with a single box before the login
                   ' dialog is shown.
                   NewDatabase("UPDATE GT_System SET Value = 'XXXX' WHERE [Key] = 'MachineID';")
                   Dim Main As GT_main = StartMain()
                   Assert.Equal({"請設定本機ID"}, LogIn(Main, "1001", "1234"))
                   Main.GT.MachineID = "T001"
                   ' An empty printer address gives the second single-box refusal. The value set
                   ' on the next line lets login reach the dialog.
                   Main.GT.PrinterMacAddress = ""
                   Assert.Equal({"請設定印表機"}, LogIn(Main, "1001", "1234"))
                   Main.GT.PrinterMacAddress = "00137B535D19"
                   ' A wrong password and employee 1002 get the same dialog-plus-box answer, and
                   ' no panel is ever created.
                   Assert.Equal({"開單系統登入", "帳號或密碼錯誤，請重新輸入。"}, LogIn(Main, "1001", "9999"))
                   Assert.Equal({"開單系統登入", "帳號或密碼錯誤，請重新輸入。"}, LogIn(Main, "1002", "5678"))
                   Assert.Null(Main.PanelTicket)
               End Sub)
    End Sub

    <Fact>
    Public Sub StatisticsCountTodaysTicketsOfAllThenOfTheLoggedInEmployee()
        UI.Run(Sub()
                   ' The Tickets rows give three of today and one of yesterday. Yesterday's row
                   ' counts in neither tally.
                   NewDatabase(Tickets)
                   Dim Main As GT_main = StartMain()
                   Dim Shown As New List(Of String)
                   For Each LoggedIn In {False, True}
                       If LoggedIn Then LogIn(Main, "1001", "1234")
                       Using Answers As New Dialogs()
                           Main.MainMenuItemStat.PerformClick()
                           Shown.Add(String.Join("|", Answers.Texts.Single().Split({Environment.NewLine}, StringSplitOptions.None).Where(Function(l) l.StartsWith("一般") OrElse l.StartsWith("今日"))))
                       End Using
                   Next
                   ' Before login, the new count is 2 (the first two rows) and the follow-up count
                   ' is 2 (the first row's second stamp and the third row), so the total is 4. For
                   ' 1001, the second row (stamped by 1002) drops out, giving 1, 2 and 3.
                   Assert.Equal({"一般新單:    2|一般續單:    2|一般總數:    4|今日新單:    2|今日續單:    2|今日總數:    4",
                                 "一般新單:    1|一般續單:    2|一般總數:    3|今日新單:    1|今日續單:    2|今日總數:    3"}, Shown)
               End Sub)
    End Sub

    <Fact>
    Public Sub RoadSelectionResetsAndConfirmsTheTappedSections()
        UI.Run(Sub()
                   Dim Ticket As PanelTicketClass = Panel("")
                   Dim Tree As TreeView = Ticket.TreeViewParkRoadSections
                   Dim Region As TreeNode = Tree.Nodes.Cast(Of TreeNode)().Single()
                   Assert.Equal("A1-中區", Region.Text)
                   Assert.Equal({"S01-中正路", "S02-中山路"}, Region.Nodes.Cast(Of TreeNode)().Select(Function(n) n.Text))
                   Using Answers As New Dialogs()
                       ' Confirming with nothing picked shows the one box, which the assert below
                       ' checks. Two picks, then reset, leave no node checked.
                       Ticket.ButtonSectionSelected.PerformClick()
                       Tree.SelectedNode = Region.Nodes(0)
                       Tree.SelectedNode = Region.Nodes(1)
                       Ticket.ButtonResetRoadSelect.PerformClick()
                       Assert.False(Region.Nodes.Cast(Of TreeNode)().Any(Function(n) n.Checked))
                       Tree.SelectedNode = Region.Nodes(0)
                       ' After the confirm with S01 picked, no box is added, and the issue tab
                       ' opens. The first space is 0001, and UserSections joins region and section
                       ' with "|".
                       Ticket.ButtonSectionSelected.PerformClick()
                       Assert.Equal({"您尚未勾選任何停車場或路段"}, Answers.Texts)
                   End Using
                   Assert.Same(Ticket.TabPageTicketIssue, Ticket.TabControlTicket.SelectedTab)
                   Assert.Equal("中區 中正路", Ticket.ComboBoxParkSections.Text)
                   Assert.Equal("0001", Ticket.TextBoxParkSpace.Text)
                   Assert.Equal("A1|S01", Global.RALVAVEL.My.MyProject.Forms.GT_main.GT.UserSections)
               End Sub)
    End Sub

    <Fact>
    Public Sub SpacesStepBothWaysPastTheStopAndATypedSpaceIsCompletedOrMarkedInvalid()
        UI.Run(Sub()
                   ' Tickets puts 1001's ticket on space 0002, so stepping onto it fills in the
                   ' plate.
                   Dim Ticket As PanelTicketClass = Panel(Tickets, "S01")
                   Dim Spaces As New List(Of String)
                   For Each Step_ As Button In {Ticket.ButtonParkSpaceNext, Ticket.ButtonParkSpacePrevious, Ticket.ButtonParkSpacePrevious, Ticket.ButtonParkSpaceNext}
                       Step_.PerformClick()
                       Spaces.Add(Ticket.TextBoxParkSpace.Text & " " & Ticket.TextBoxCarPlate.Text & " " & Ticket.LabelSpaceStatus.Text)
                   Next
                   ' Next from 0001 reaches 0002. There the status shows 09:00, which matches 540
                   ' minutes in that row's S3_StartTime. Previous from 0001 wraps to 0020, and
                   ' Next from 0020 wraps back to 0001, so S01 has 20 spaces.
                   Assert.Equal({"0002 AAA-111 下段09:00", "0001  ", "0020  ", "0001  "}, Spaces)
                   Ticket.TextBoxParkSpace.Focus()
                   Ticket.TextBoxParkSpace.Text = "7"
                   ' The typed space is checked when the box loses focus. "7" is padded to "0007",
                   ' while "21" is past the last space and stays as typed, marked invalid.
                   Ticket.TextBoxCarPlate.Focus()
                   Assert.Equal("0007", Ticket.TextBoxParkSpace.Text)
                   Ticket.TextBoxParkSpace.Focus()
                   Ticket.TextBoxParkSpace.Text = "21"
                   Ticket.TextBoxCarPlate.Focus()
                   Assert.Equal("21 無效格", Ticket.TextBoxParkSpace.Text & " " & Ticket.LabelSpaceStatus.Text)
                   Ticket.TextBoxParkSpace.Focus()
                   Ticket.TextBoxParkSpace.Text = "7"
                   Ticket.TextBoxCarPlate.Focus()
                   ' A valid entry after an invalid one clears the status label again.
                   Assert.Equal("0007 ", Ticket.TextBoxParkSpace.Text & " " & Ticket.LabelSpaceStatus.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub HardwareKeysMoveOnStepSpacesAndChangeSections()
        UI.Run(Sub()
                   ' Two sections are confirmed so that Up and Down have a second combo item to
                   ' move to.
                   Dim Ticket As PanelTicketClass = Panel("", "S01", "S02")
                   Dim Tabs As Integer = 0
                   AddHandler Ticket.TextBoxParkSpace.KeyDown, Sub(s, e) If e.KeyCode = Keys.Tab Then Tabs += 1
                   Ticket.TextBoxParkSpace.Focus()
                   Press(VirtualKeyStates.VK_RETURN)
                   ' Enter becomes a real Tab at the focused box; the test's DoEvents loop, unlike
                   ' Application.Run, skips the dialog-key step where that Tab then moves the focus on.
                   Assert.True(WaitFor(Function() Tabs = 1), "Enter gives a Tab")
                   ' Keys arrive through the message queue, so each result is waited for rather
                   ' than read at once.
                   Press(VirtualKeyStates.VK_RIGHT)
                   Assert.True(WaitFor(Function() Ticket.TextBoxParkSpace.Text = "0002"))
                   Press(VirtualKeyStates.VK_LEFT)
                   Press(VirtualKeyStates.VK_LEFT)
                   ' Two Lefts from 0002 pass 0001 and wrap to the last space, 0020.
                   Assert.True(WaitFor(Function() Ticket.TextBoxParkSpace.Text = "0020"))
                   Press(VirtualKeyStates.VK_DOWN)
                   Assert.True(WaitFor(Function() Ticket.ComboBoxParkSections.SelectedIndex = 1))
                   Press(VirtualKeyStates.VK_DOWN)
                   Press(VirtualKeyStates.VK_UP)
                   ' Two Downs then one Up end on index 0. With both directions wrapping over two
                   ' items, they would end on index 1, so the section list does not wrap both
                   ' ways.
                   Assert.True(WaitFor(Function() Ticket.ComboBoxParkSections.SelectedIndex = 0))
               End Sub)
    End Sub

    <Fact>
    Public Sub MotorcycleModeTogglesTheSpaceAndTheVehicleLists()
        UI.Run(Sub()
                   Dim Ticket As PanelTicketClass = Panel("", "S01")
                   ' 機車 is disabled as designed (Button3.Enabled = False), so its Click is raised directly.
                   RaiseClick(Ticket.Button3)
                   ' Motorcycle mode sets the space to 0000, disables the box, and narrows the
                   ' vehicle list to the single motorcycle type.
                   Assert.Equal("0000 False 機車", Ticket.TextBoxParkSpace.Text & " " & Ticket.TextBoxParkSpace.Enabled & " " & Ticket.ComboBoxCarType.Text)
                   Assert.Equal(1, Ticket.ComboBoxCarType.Items.Count)
                   ' The handler is called directly, so the result needs no wait. In this mode, a
                   ' Right key leaves the space at 0000.
                   Ticket.HardwareKeyboardHandler(Keys.Right, New KeyEventArgs(Keys.Right))
                   Assert.Equal("0000", Ticket.TextBoxParkSpace.Text)
                   RaiseClick(Ticket.Button3)
                   ' The second click restores the first space, the enabled box and all three
                   ' vehicle types.
                   Assert.Equal("0001 True 小客車", Ticket.TextBoxParkSpace.Text & " " & Ticket.TextBoxParkSpace.Enabled & " " & Ticket.ComboBoxCarType.Text)
                   Assert.Equal(3, Ticket.ComboBoxCarType.Items.Count)
               End Sub)
    End Sub

    <Fact>
    Public Sub TouchKeypadTypesBacksAndClearsThePlate()
        UI.Run(Sub()
                   Dim Ticket As PanelTicketClass = Panel("", "S01")
                   ' Single fails unless the panel holds exactly one keypad.
                   Dim Keypad As ControlTouchkey = Ticket.PanelTouchkey.Controls.OfType(Of ControlTouchkey)().Single()
                   Ticket.TextBoxCarPlate.Focus()
                   Dim Typed As New List(Of String)
                   For Each Key In {"A", "B", "C", "-", "1", "2", "3", "4", "5", "←", "清"}
                       Tap(Keypad, Key)
                       Typed.Add(Ticket.TextBoxCarPlate.Text)
                   Next
                   ' The keypad stops at eight characters, so "5" after "ABC-1234" changes
                   ' nothing. "←" removes the last character, and "清" empties the box.
                   Assert.Equal({"A", "AB", "ABC", "ABC-", "ABC-1", "ABC-12", "ABC-123", "ABC-1234", "ABC-1234", "ABC-123", ""}, Typed)
               End Sub)
    End Sub

    <Fact>
    Public Sub TouchKeypadDigitPicksAListItem()
        UI.Run(Sub()
                   ' A bare form with its own keypad and one watched list checks the keypad apart
                   ' from the ticket panel.
                   Using Window As New Form, Pad As New Panel With {.Dock = DockStyle.Bottom}, List As New ComboBox
                       List.Items.AddRange({"白", "黑", "銀"})
                       Window.Controls.AddRange({List, Pad})
                       Window.Show()
                       Dim Keypad As New ControlTouchkey(Pad)
                       Keypad.Watch(List)
                       Dim Picked As New List(Of Integer)
                       List.Focus()
                       For Each Key In {"2", "9", "A", "1"}
                           Tap(Keypad, Key)
                           Picked.Add(List.SelectedIndex)
                       Next
                       ' Digits pick 1-based items: "2" gives index 1 and "1" gives index 0. "9"
                       ' is past the three items and gives the last one, index 2. A letter leaves
                       ' the choice as it was.
                       Assert.Equal({1, 2, 2, 0}, Picked)
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub ClockLineShowsTheLocalYearDateTimeAndBattery()
        UI.Run(Sub()
                   Dim Ticket As PanelTicketClass = Panel("")
                   ' A timer writes the clock line, so the test waits until the battery part
                   ' appears.
                   Assert.True(WaitFor(Function() Ticket.LabelClock.Text.Contains("電量")), Ticket.LabelClock.Text)
                   ' The year is in the Republic of China era, the Gregorian year less 1911.
                   Assert.Matches("^" & (Now.Year - 1911) & "年\d\d月\d\d日 \d\d:\d\d:\d\d 電量:\d+$", Ticket.LabelClock.Text)
                   Assert.InRange(Ticket.BatteryPower(), 1, 100)
                   ' BatteryPower is read again here, so the test assumes the battery level does
                   ' not change between the two reads.
                   Assert.EndsWith(" 電量:" & Ticket.BatteryPower(), Ticket.LabelClock.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub ScansOnTheTicketTabStartTheContinuationAndOnTheReplaceTabFillTheThreeBoxes()
        UI.Run(Sub()
                   Dim Ticket As PanelTicketClass = Panel("", "S01")
                   Dim Reads As New List(Of String)
                   AddHandler Global.RALVAVEL.My.MyProject.Forms.GT_main.BarcodeScanner.OnGetBarcodeEvent, Sub(s, e) Reads.Add(e.BarcodeTrim)
                   Using Answers As New Dialogs()
                       ' The 13-character read shows no box. The unknown 15-character ticket gets
                       ' the one "查無此單!" box.
                       Scan("A1S0100020000")
                       Scan("A1S010099000099")
                       Assert.True(WaitFor(Function() Reads.Count = 2))
                       Assert.Equal({"查無此單!"}, Answers.Texts)
                       Ticket.ButtonAdditionalButtons.PerformClick()
                       Ticket.ButtonReplaceTicketTab.PerformClick()
                       ' This panel's database has no tickets, yet the replace tab fills its boxes
                       ' without showing any box. The three known-format ticket reads go into the
                       ' boxes in order, and the 13-character read is skipped. The fifth read
                       ' leaves the full boxes as they are.
                       For Each Barcode In {"A1S010002000001", "A1S0100020000", "A1S010003000002", "A1S010004000003", "A1S010005000004"}
                           Scan(Barcode)
                       Next
                       ' Seven reads are the two from the ticket tab plus the five from the
                       ' replace tab.
                       Assert.True(WaitFor(Function() Reads.Count = 7))
                       Assert.Equal({"A1S010002000001", "A1S010003000002", "A1S010004000003"}, {Ticket.TextBoxReplaceTicket1.Text, Ticket.TextBoxReplaceTicket2.Text, Ticket.TextBoxReplaceTicket3.Text})
                       Assert.Equal({"查無此單!"}, Answers.Texts)
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub AuditTabGoesBackToTheTicketTabAndItsScansFillTheAuditBoxesWhereItStays()
        UI.Run(Sub()
                   Dim Ticket As PanelTicketClass = Panel("", "S01")
                   Dim Reads As New List(Of String)
                   AddHandler Global.RALVAVEL.My.MyProject.Forms.GT_main.BarcodeScanner.OnGetBarcodeEvent, Sub(s, e) Reads.Add(e.BarcodeTrim)
                   Ticket.TabControlTicket.SelectedTab = Ticket.TabAudit
                   ' TabLock sends the choice of the audit tab straight back to the issue tab.
                   Assert.Same(Ticket.TabPageTicketIssue, Ticket.TabControlTicket.SelectedTab)
                   ' With TabLock (the tab switch handler) detached, the audit tab stays and takes the scans.
                   RemoveHandler Ticket.TabControlTicket.SelectedIndexChanged, CType([Delegate].CreateDelegate(GetType(EventHandler), Ticket, "TabLock"), EventHandler)
                   Ticket.TabControlTicket.SelectedTab = Ticket.TabAudit
                   Scan("A1S010002000001")
                   Scan("9901ABC+-1234+")
                   Assert.True(WaitFor(Function() Reads.Count = 2))
                   ' The expected plate is the second scan without its leading "9901" and its plus
                   ' signs. Find searches all child controls, and Single fails when a name is
                   ' missing or used twice.
                   Assert.Equal({"A1S010002000001", "9901ABC+-1234+", "ABC-1234"}, {"txtbxAuditTickNo", "txtbxAudit3rdBCD", "txtbxCarNo"}.Select(Function(n) Ticket.Controls.Find(n, True).Single().Text))
               End Sub)
    End Sub

    <Fact>
    Public Sub SettingsTakeAScannedMacAndNoScanAfterClosing()
        UI.Run(Sub()
                   NewDatabase()
                   Dim Main As GT_main = StartMain()
                   Dim Reads As New List(Of String)
                   AddHandler Main.BarcodeScanner.OnGetBarcodeEvent, Sub(s, e) Reads.Add(e.BarcodeTrim)
                   Dim Boxes As New List(Of String)
                   Using Answers As New Dialogs(Acting(Of FormSetting)(Sub(f)
                           ' These reads run inside the settings dialog. The first scan fills the
                           ' printer box, and the ticket barcode after it leaves the box
                           ' unchanged.
                           Scan("00137B000002")
                           WaitFor(Function() Reads.Count = 1)
                           Boxes.Add(f.TextBoxPrinterMAC.Text)
                           Scan("A1S010002000001")
                           WaitFor(Function() Reads.Count = 2)
                           Boxes.Add(f.TextBoxPrinterMAC.Text)
                           f.ButtonClose.PerformClick()
                       End Sub))
                       Main.MainMenuItemConfig.PerformClick()
                   End Using
                   ' Closing without saving keeps the address read from the database.
                   Assert.Equal({"00137B000002", "00137B000002"}, Boxes)
                   Assert.Equal("00137B535D19", Main.GT.PrinterMacAddress)
                   Scan("00137B000003")
                   ' After the dialog closes, a further scan raises no read within one second.
                   Assert.False(WaitFor(Function() Reads.Count > 2, 1000))
               End Sub)
    End Sub
End Class

''' <summary>Steps of the settings and panel tests.</summary>
Public Module DialogSteps
    ''' <summary>
    ''' A dialog answer that runs Body on the dialog from the dialog's own message loop, so that the
    ''' same answerer answers the boxes Body opens (a WinForms timer does not tick inside its own tick).
    ''' </summary>
    Public Function Acting(Of T As Form)(ByVal Body As Action(Of T)) As Action(Of Form)
        ' CType throws if the dialog shown is not a T. BeginInvoke returns at once, so the
        ' answerer is free before Body runs.
        Return Sub(Dialog As Form) Dialog.BeginInvoke(New MethodInvoker(Sub() Body(CType(Dialog, T))))
    End Function

    ''' <summary>An InputBox answer: types Text and presses OK.</summary>
    Public Function TypeIn(ByVal Text As String) As Action(Of Form)
        Return Sub(Dialog As Form)
                   ' Single throws unless the box holds exactly one TextBox. Setting DialogResult
                   ' on a modal form closes it.
                   Dialog.Controls.OfType(Of TextBox)().Single().Text = Text
                   Dialog.DialogResult = DialogResult.OK
               End Sub
    End Function

    ''' <summary>Raises a button's Click as a tap would, for the buttons that are disabled or hidden as designed.</summary>
    Public Sub RaiseClick(ByVal Button As Button)
        ' PerformClick does nothing for a button that cannot be selected, so the protected OnClick
        ' is called through reflection instead.
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Button, {EventArgs.Empty})
    End Sub

    ''' <summary>One barcode read: a line appended to the scanner stand-in's scan file.</summary>
    Public Sub Scan(ByVal Line As String)
        ' Each appended line, ended with a line feed, is one read. AppendAllText creates the file
        ' if it does not exist.
        IO.File.AppendAllText(Environment.GetEnvironmentVariable("GT_SCAN_FILE"), Line & vbLf)
    End Sub
End Module
