Imports System.Reflection

''' <summary>
''' The ticket panel's ticket jobs (new ticket, continuation, disability ticket, reprint, replace
''' tab, audit tab) and the rules behind them: time slots, rate rules,
''' the plate checks' refusals. The data: section S09 of region A1, spaces 0001-0010 of block B9,
''' charged all day in 10-minute slots of 10 each; employee 1001 logged in.
''' </summary>
Public Class TicketTests
    Implements IDisposable

    ''' <summary>
    ''' The block's serials run from 1 to 10 at a length of 4, which gives the spaces 0001 to 0010
    ''' that the tests type. Space 0099 lies outside that range, and the refusal theory relies on
    ''' that. The same column values reappear for blocks B8 and B7 in the tests that add their own
    ''' sections.
    ''' </summary>
    Private Const AllDay As String =
        "INSERT INTO GT_Section (RegionID, SectionID, SectionName) VALUES ('A1', 'S09', '全日路');" & vbLf &
        "INSERT INTO GT_ParkingSpace (RegionID, SectionID, BlockID, Prefix, SerialStart, SerialEnd, SerialLength) VALUES ('A1', 'S09', 'B9', '', 1, 10, 4);" & vbLf

    ''' <summary>
    ''' Builds one GT_Rate row as an INSERT line ending in vbLf, so several calls can be
    ''' concatenated into one ExtraSQL string. StartTime and EndTime are minutes of the day: 540 and
    ''' 600 are 09:00 and 10:00. The money is per slot, and RateTypeID is always 1. Empty dates are
    ''' written as ''. The tests pass 20000101 to 20001231 to make a rule that no longer applies
    ''' today.
    ''' </summary>
    Private Shared Function Rate(ByVal Block As String, ByVal Holiday As Integer, ByVal Disability As Integer, ByVal FirstSlot As Integer, ByVal LastSlot As Integer, ByVal Minutes As Integer, ByVal Money As Integer, ByVal StartTime As Integer, ByVal EndTime As Integer, Optional ByVal DateStart As String = "", Optional ByVal DateEnd As String = "") As String
        Return String.Format("INSERT INTO GT_Rate (BlockID, HolidayID, Disability, TicketSlotStart, TicketSlotEnd, TicketSlotTime, TicketSlotRate, StartTime, EndTime, DateStart, DateEnd, RateTypeID) VALUES ('{0}', {1}, {2}, {3}, {4}, {5}, {6}, {7}, {8}, '{9}', '{10}', 1);" & vbLf,
                             Block, Holiday, Disability, FirstSlot, LastSlot, Minutes, Money, StartTime, EndTime, DateStart, DateEnd)
    End Function

    ''' <summary>
    ''' The answer queued for the camera dialog: it clicks the button captioned 拍照 on the form that
    ''' Dialogs hands it. In every test it is followed by MsgBoxResult.Yes, which accepts the photo
    ''' at the confirmation message box that comes next.
    ''' </summary>
    Private Shared ReadOnly Shoot As Action(Of Form) = Sub(f) f.Controls.OfType(Of Button).First(Function(c) c.Text = "拍照").PerformClick()

    ''' <summary>
    ''' xUnit disposes the instance after each test. The shared flags and max60data entries that a
    ''' test sets are cleared here so that none of them carries into the next test. CloseMain goes
    ''' through UI.Run because the default main window belongs to the UI thread.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        PanelTicketClass.FreeCarYN = False
        PanelTicketClass.FreeCar_Journalist_YN = False
        GT_DataAccessClass.max60data.Clear()
        UI.Run(AddressOf CloseMain)
    End Sub

#Region " Helpers "

    ''' <summary>Starts the program on the data, logs employee 1001 in and confirms the sections (IDs joined by ',') as the road selection.</summary>
    Private Function OpenPanel(ByVal ExtraSQL As String, Optional ByVal SectionIDs As String = "S09") As PanelTicketClass
        ' Every panel gets the S09 section plus the base rule for block B9: workdays (holiday 0),
        ' no disability, slots 1 to 99, 10 minutes at 10 each, from minute 0 to 1440. ExtraSQL
        ' runs after these rows, so it can refer to them or add sections of its own.
        Dim Db As String = NewDatabase(AllDay & Rate("B9", 0, 0, 1, 99, 10, 10, 0, 1440) & ExtraSQL)
        ' Creates the two theft databases in the new data folder, each holding one empty table.
        MakeTheftDatabases(IO.Path.GetDirectoryName(Db))
        Dim Main As GT_main = StartMain()
        ' The login form opens modally during the menu click. The Dialogs timer then runs this
        ' answer, which fills in employee 1001's number and password and presses the login button.
        ' Leaving the Using block disposes the timer once the click has returned.
        Using Login As New Dialogs(New Action(Of Form)(Sub(f)
                                                           Dim Dialog As FormLogin = CType(f, FormLogin)
                                                           Dialog.TextBoxEmployeeNumber.Text = "1001"
                                                           Dialog.TextBoxPassword.Text = "1234"
                                                           Dialog.ButtonLogin.PerformClick()
                                                       End Sub))
            Main.MainMenuItemLogin.PerformClick()
        End Using
        ' Each section node's text is compared up to its first '-' with the IDs in SectionIDs.
        ' Every listed section is checked and every other one is unchecked. For example, "S07,S09"
        ' checks both of those sections. Confirming the selection then fills the panel's section
        ' choices.
        Dim Panel As PanelTicketClass = Main.PanelTicket
        For Each Region As TreeNode In Panel.TreeViewParkRoadSections.Nodes
            For Each Section As TreeNode In Region.Nodes
                Section.Checked = SectionIDs.Split(","c).Contains(Section.Text.Split("-"c)(0))
            Next
        Next
        Panel.ButtonSectionSelected.PerformClick()
        Return Panel
    End Function

    ''' <summary>
    ''' Each entry pairs a file name with its CREATE statement. As in NewDatabase, a zero-length
    ''' file is written first, then a SqlCe connection is opened on it and the statement is run.
    ''' </summary>
    Private Shared Sub MakeTheftDatabases(ByVal Folder As String)
        For Each Entry In {New String() {"TheftCar", "CREATE TABLE LostCarMain ([Car_No] NVARCHAR(20), [LostDate] NVARCHAR(8))"},
                           New String() {"TheftCarUpdate", "CREATE TABLE LostCarUpdate ([s] NVARCHAR(1), [Car_No] NVARCHAR(20), [UpdateDate] NVARCHAR(8))"}}
            Dim File As String = IO.Path.Combine(Folder, Entry(0) & ".sdf")
            IO.File.WriteAllBytes(File, New Byte() {})
            Using Conn As New SqlServerCe.SqlCeConnection("Data Source=" & File)
                Conn.Open()
                Using Cmd As New SqlServerCe.SqlCeCommand(Entry(1), Conn)
                    Cmd.ExecuteNonQuery()
                End Using
            End Using
        Next
    End Sub

    ''' <summary>
    ''' Reads the default main window on every call, so after CloseMain each test reaches the data
    ''' access object of its own new window.
    ''' </summary>
    Private Shared Function GT() As GT_DataAccessClass
        Return Global.RALVAVEL.My.MyProject.Forms.GT_main.GT
    End Function

    ''' <summary>Types the space and plate and presses 新單.</summary>
    Private Shared Sub NewTicket(ByVal Panel As PanelTicketClass, ByVal Space As String, ByVal Plate As String)
        ' The click handler reads both text boxes, so they must be set before the button is
        ' pressed.
        Panel.TextBoxParkSpace.Text = Space
        Panel.TextBoxCarPlate.Text = Plate
        Panel.ButtonNewTicket.PerformClick()
    End Sub

    ''' <summary>A ticket of the plate on space 0003 issued Minutes ago, saved as the panel saves it.</summary>
    Private Shared Function IssuedEarlier(ByVal Minutes As Integer, ByVal Plate As String) As GT_DataSet.GT_TicketRow
        ' The ticket starts Minutes ago on space 0003 and runs from slot 1 to GT.MaxTicketSlot.
        ' With 10-minute slots, Minutes = 25 gives slots starting at -25, -15, -5 and +5 minutes.
        ' Adding the row and calling UpdateDB stores it both in the loaded table and in the
        ' database file.
        Dim Ticket As GT_DataSet.GT_TicketRow = GT.CreateNewTicket(Now.AddMinutes(-Minutes), "A1", "S09", "0003", False, False, 1, GT.MaxTicketSlot, Plate, "01", "01", "1")
        GT.GetAllTicket.AddGT_TicketRow(Ticket)
        GT.UpdateDB()
        Return Ticket
    End Function

    ''' <summary>What the printer received so far.</summary>
    Private Shared Function Printed() As String
        ' The printer output accumulates in one file across tests. Callers take its length first
        ' and then look only at Substring(Before). A missing file counts as empty, so Before is 0
        ' when nothing has been printed yet.
        Dim File As String = IO.Path.Combine(Environment.GetEnvironmentVariable("GT_PRINTER_DIR"), "00137B535D19.prn")
        Return If(IO.File.Exists(File), IO.File.ReadAllText(File), "")
    End Function

    ''' <summary>
    ''' Searches every folder under the data folder's Photo folder. It returns Nothing when that
    ''' folder is missing or no file matches. The tests expect the suffix after the barcode to be
    ''' the slot number minus one: -00 for a new ticket's slot 1, and -01 and -02 for stamped slots
    ''' 2 and 3.
    ''' </summary>
    Private Shared Function Photo(ByVal Name As String) As String
        Dim Folder As String = IO.Path.Combine(GT.DataPath, "Photo")
        If Not IO.Directory.Exists(Folder) Then Return Nothing
        Return IO.Directory.GetFiles(Folder, Name, IO.SearchOption.AllDirectories).FirstOrDefault()
    End Function

    Private Shared Function SavedCount(ByVal SQL As String, ByVal ParamArray NamesAndValues() As Object) As Integer
        ' A second data access object opens its own connection to the same file, so the count
        ' shows what was written to the database rather than the rows held in memory.
        ' NamesAndValues alternates parameter names and values, as in "@B", barcode.
        Dim Saved As New GT_DataAccessClass(GT.CE_Connection.DataSource)
        Try
            Return CInt(Saved.QueryValue(SQL, NamesAndValues))
        Finally
            ' The extra connection is closed even when the query throws.
            Saved.CE_Connection.Close()
        End Try
    End Function

    ''' <summary>Appends a read to the scanner stand-in's scan file.</summary>
    Private Shared Sub Scan(ByVal Barcode As String)
        ' The program picks up scans on its own, so each caller then uses WaitFor on the effect of
        ' the scan instead of asserting at once.
        IO.File.AppendAllText(Environment.GetEnvironmentVariable("GT_SCAN_FILE"), Barcode & vbLf)
    End Sub

#End Region

#Region " Jobs "

    <Fact>
    Public Sub NewTicketIsPrintedPhotographedAndSaved()
        UI.Run(Sub()
                   Dim Panel As PanelTicketClass = OpenPanel("")
                   Dim Before As Integer = Printed().Length
                   ' The camera dialog is answered with a shot and the confirmation with Yes. The
                   ' asserted texts show that no other dialog opened.
                   Using Answers As New Dialogs(Shoot, MsgBoxResult.Yes)
                       NewTicket(Panel, "0003", "ABC-1234")
                       Assert.Equal({"Camera", "是否使用此照片完成登錄?(否=重照)"}, Answers.Texts)
                   End Using
                   Dim Ticket As GT_DataSet.GT_TicketRow = GT.GetTicketByPlate("A1", "S09", "0003", "ABC-1234")
                   ' Fifteen characters: T001, then yyMMdd, then a five-digit sequence, as the
                   ' slot test asserts.
                   Assert.Equal(15, Ticket.Barcode2.Length)
                   Dim Output As String = Printed().Substring(Before)
                   Assert.Contains("單號:" & Ticket.Barcode2, Output)
                   ' Slot 01 is printed with its start time and the base rate of 10.
                   Assert.Contains("01 " & GT_DataAccessClass.Time(Ticket.StartTime(1)) & " 10元", Output)
                   Assert.Contains("中區全日路 0003 ABC-1234", Output)
                   Dim Jpeg As String = Photo(Ticket.Barcode2 & "-00.jpg")
                   ' A JPEG file begins with the bytes FF D8.
                   Assert.Equal({&HFF, &HD8}, IO.File.ReadAllBytes(Jpeg).Take(2).Select(Function(b) CInt(b)).ToArray)
                   Assert.Equal(1, SavedCount("SELECT COUNT(*) FROM GT_Ticket WHERE Barcode2 = @B AND CarPlateNo = 'ABC-1234'", "@B", Ticket.Barcode2))
                   ' The ticket line is also appended to the day's T001 file in the TicketData
                   ' folder, which is read in BIG5 here.
                   Dim TicketFile As String = IO.Path.Combine(GT.DataPath, "TicketData", Now.ToString("yyyyMMdd") & "_T001.txt")
                   Assert.Contains(GT.JoinTicketFieldData(Ticket), IO.File.ReadAllLines(TicketFile, Text.Encoding.GetEncoding("BIG5")))
               End Sub)
    End Sub

    <Fact>
    Public Sub ScannedTicketStampsEverySlotAlreadyDue()
        UI.Run(Sub()
                   Dim Panel As PanelTicketClass = OpenPanel("")
                   ' Slots at -25, -15, -5 and +5 minutes: slots 2 and 3 are due.
                   Dim Ticket As GT_DataSet.GT_TicketRow = IssuedEarlier(25, "ABC-1234")
                   ' Two rounds of shot and Yes, one for each due slot, so four texts are recorded
                   ' once both slots are stamped.
                   Using Answers As New Dialogs(Shoot, MsgBoxResult.Yes, Shoot, MsgBoxResult.Yes)
                       Scan(Ticket.Barcode2)
                       ' The scan is handled on the UI thread while WaitFor pumps messages. The
                       ' loop ends when slot 3 is stamped and both rounds of dialogs have been
                       ' answered.
                       Assert.True(WaitFor(Function() Ticket.StampTime(3) <> -1 AndAlso Answers.Texts.Count = 4), Answers.ToString)
                   End Using
                   ' Slot 4 starts 5 minutes from now, so it is not stamped yet.
                   Assert.Equal(-1, Ticket.StampTime(4))
                   Assert.Equal("1001", Ticket.EmpID(2))
                   ' The sums are running totals, so after slot 3 the current sum equals Sum(3).
                   Assert.Equal(Ticket.Sum(3), Ticket.CurrentSum)
                   Assert.NotNull(Photo(Ticket.Barcode2 & "-01.jpg"))
                   Assert.NotNull(Photo(Ticket.Barcode2 & "-02.jpg"))
                   Assert.Equal(1, SavedCount("SELECT COUNT(*) FROM GT_Ticket WHERE Barcode2 = @B AND S3_StampTime IS NOT NULL AND S4_StampTime IS NULL", "@B", Ticket.Barcode2))
               End Sub)
    End Sub

    <Fact>
    Public Sub DisabilityTicketIsIssuedWithItsDiscountAndPrintedOnThePool()
        UI.Run(Sub()
                   ' The plate is registered for disability, and the allowance for any space in
                   ' S09 is 6 slots.
                   Dim Panel As PanelTicketClass = OpenPanel("INSERT INTO GT_Disability (PlateNo, Special, EffDate, CancelDate) VALUES ('DSB-0001', 1, '', '');" & vbLf &
                                                             "INSERT INTO GT_DisabilityParkingSpace (SectionID, ParkingSpaceNo, FreeSlot) VALUES ('S09', '', 6);")
                   Dim Before As Integer = Printed().Length
                   ' This button shows the extra buttons, among them 身障 and 補印.
                   Panel.ButtonAdditionalButtons.PerformClick()
                   Panel.TextBoxParkSpace.Text = "0003"
                   Panel.TextBoxCarPlate.Text = "DSB-0001"
                   ' Ok answers the message saying the plate is a disability plate; the shot and
                   ' Yes then complete the photo.
                   Using Answers As New Dialogs(MsgBoxResult.Ok, Shoot, MsgBoxResult.Yes)
                       Panel.ButtonDisability.PerformClick()
                       Assert.Equal({"此車牌為身障專用車牌！", "Camera", "是否使用此照片完成登錄?(否=重照)"}, Answers.Texts)
                   End Using
                   Dim Ticket As GT_DataSet.GT_TicketRow = GT.GetTicketByPlate("A1", "S09", "0003", "DSB-0001")
                   Assert.Equal(4, Ticket.RateType)
                   ' Only slot 1 is charged at issue, so the discount is that slot's 10, well
                   ' under the allowance of 6.
                   Assert.Equal(10, Ticket.DiscountAmount)
                   ' The print arrives after the click returns, so the test waits for it.
                   Assert.True(WaitFor(Function() Printed().Substring(Before).Contains("身障優惠 折抵10元")))
                   Assert.Contains("單號:" & Ticket.Barcode2, Printed().Substring(Before))
               End Sub)
    End Sub

    <Fact>
    Public Sub ReprintPrintsTheTicketOfThePlateAgain()
        UI.Run(Sub()
                   Dim Panel As PanelTicketClass = OpenPanel("")
                   Dim Ticket As GT_DataSet.GT_TicketRow = IssuedEarlier(5, "ABC-1234")
                   Dim Before As Integer = Printed().Length
                   Panel.ButtonAdditionalButtons.PerformClick()
                   Panel.TextBoxParkSpace.Text = "0003"
                   Panel.TextBoxCarPlate.Text = "ABC-1234"
                   Using Answers As New Dialogs()
                       Panel.ButtonReprint.PerformClick()
                       ' A plate with a ticket on the space reprints without opening any dialog.
                       Assert.Empty(Answers.Texts)
                   End Using
                   Assert.Contains("單號:" & Ticket.Barcode2, Printed().Substring(Before))
                   Panel.TextBoxCarPlate.Text = "XYZ-9999"
                   Using Answers As New Dialogs()
                       Panel.ButtonReprint.PerformClick()
                       ' A plate with no ticket on that space only gets this message, and nothing
                       ' is printed for it.
                       Assert.Equal({"該車號未有於此車格的開單紀錄!"}, Answers.Texts)
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub ReplaceTabTurnsTheScannedTicketsIntoDisabilityTicketsInOrder()
        UI.Run(Sub()
                   Dim Panel As PanelTicketClass = OpenPanel("INSERT INTO GT_DisabilityParkingSpace (SectionID, ParkingSpaceNo, FreeSlot) VALUES ('S09', '', 4);")
                   ' The first ticket has three slots stamped, its follow-up one: the allowance of 4
                   ' covers the first ticket's three and one of the follow-up's.
                   Dim First As GT_DataSet.GT_TicketRow = IssuedEarlier(25, "ABC-1234")
                   ' Stamping slots 2 and 3 in memory gives the first ticket three used slots.
                   ' UpdateDB below saves these stamps together with the follow-up.
                   First.StampTime(2) = First.StartTime(2)
                   First.StampTime(3) = First.StartTime(3)
                   ' The follow-up starts at time slot 4 and runs to 3 + GT.MaxTicketSlot. It has
                   ' only its slot 1 stamped, as at issue.
                   Dim FollowUp As GT_DataSet.GT_TicketRow = GT.CreateNewTicket(First.ParkingDate, "A1", "S09", "0003", False, False, 4, 3 + GT.MaxTicketSlot, "ABC-1234", "01", "01", "1")
                   GT.GetAllTicket.AddGT_TicketRow(FollowUp)
                   GT.UpdateDB()
                   Dim Before As Integer = Printed().Length

                   Panel.ButtonAdditionalButtons.PerformClick()
                   Panel.ButtonReplaceTicketTab.PerformClick()
                   Scan(First.Barcode2)
                   ' Each scan lands in the next empty box, so the test waits for a box to fill
                   ' before scanning again.
                   Assert.True(WaitFor(Function() Panel.TextBoxReplaceTicket1.Text <> ""))
                   ' A barcode that matches no ticket, filling the second box.
                   Scan("ZZZZ99999999999")
                   Assert.True(WaitFor(Function() Panel.TextBoxReplaceTicket2.Text <> ""))
                   Scan(FollowUp.Barcode2)
                   Assert.True(WaitFor(Function() Panel.TextBoxReplaceTicket3.Text <> ""))
                   Using Answers As New Dialogs()
                       ' The unknown barcode only adds a message. The two known tickets are still
                       ' converted.
                       Panel.ButtonReplaceTicket.PerformClick()
                       Assert.Equal({"查無此單!" & Environment.NewLine & "單號:ZZZZ99999999999"}, Answers.Texts)
                   End Using

                   ' The allowance of 4 is used in scan order: 3 slots at 10 give 30 on the first
                   ' ticket, which leaves 1 slot, or 10, for the follow-up.
                   Assert.Equal({4, 30}, {First.RateType, First.DiscountAmount})
                   Assert.Equal({4, 10}, {FollowUp.RateType, FollowUp.DiscountAmount})
                   ' All three boxes are cleared after the job.
                   Assert.Equal("", Panel.TextBoxReplaceTicket1.Text & Panel.TextBoxReplaceTicket2.Text & Panel.TextBoxReplaceTicket3.Text)
                   Dim Output As String = Printed().Substring(Before)
                   ' The converted tickets are printed in the order they were scanned.
                   Assert.True(Output.IndexOf("單號:" & First.Barcode2) < Output.IndexOf("單號:" & FollowUp.Barcode2))
                   Assert.Contains("身障優惠 折抵30元", Output)
                   Assert.Equal(2, SavedCount("SELECT COUNT(*) FROM GT_Ticket WHERE RateType = 4"))
               End Sub)
    End Sub

    <Fact>
    Public Sub AuditSlotIsPhotographedRecordedAndCounted()
        UI.Run(Sub()
                   Dim Panel As PanelTicketClass = OpenPanel("")
                   ' The assertion pins the index the tab control ends on after being set to 3.
                   Panel.TabControlTicket.SelectedIndex = 3
                   Assert.Equal(1, Panel.TabControlTicket.SelectedIndex)
                   Dim Audit As Control.ControlCollection = Panel.TabAudit.Controls
                   Audit("txtbxAuditTickNo").Text = "T00126121500001"
                   Audit("txtbxAudit3rdBCD").Text = "1215ABC+1234+++"
                   Audit("txtbxCarNo").Text = "ABC1234"
                   ' Sequence index 2 is recorded as Slot 3 and photographed with the suffix -02.
                   CType(Audit("cmbxAuditSeq"), ComboBox).SelectedIndex = 2
                   ' PerformClick raises Click only when the button can be selected. Invoking the
                   ' protected OnClick through reflection raises it regardless.
                   Dim Click As MethodInfo = GetType(Button).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance)
                   Using Answers As New Dialogs(Shoot, MsgBoxResult.Yes)
                       Click.Invoke(Audit("btnComfirmAudit"), {EventArgs.Empty})
                       ' The last text is the success message, after the camera dialog and the
                       ' photo confirmation.
                       Assert.Equal("補格成功!", Answers.Texts.Last)
                   End Using
                   Assert.NotNull(Photo("T00126121500001-02.jpg"))
                   Assert.Equal(1, SavedCount("SELECT COUNT(*) FROM GT_Ticket2 WHERE Barcode2 = 'T00126121500001' AND Slot = 3 AND EmpID = '1001'"))
                   Using Answers As New Dialogs()
                       Click.Invoke(Audit("btnStatistic"), {EventArgs.Empty})
                       ' The count includes the audit row just saved.
                       Assert.Equal({"今日補格統計:1"}, Answers.Texts)
                   End Using
               End Sub)
    End Sub

#End Region

#Region " Rules "

    <Theory>
    <InlineData("0003", "MON-0001", "MON-0001, 此車號為月租車，不需開單!!")>
    <InlineData("0099", "ABC-1234", "此車位不存在!")>
    <InlineData("0003", "A-1234", "車牌格式不正確!")>
    <InlineData("0003", "AB0-1234", "車牌格式不正確!")>
    <InlineData("0003", "ABCD-12", "車牌格式不正確!")>
    Public Sub NewTicketRefusals(ByVal Space As String, ByVal Plate As String, ByVal Message As String)
        UI.Run(Sub()
                   ' MON-0001 is a monthly plate for S09 over the whole date range, which gives
                   ' the first refusal. The other rows cover an unknown space and malformed
                   ' plates.
                   Dim Panel As PanelTicketClass = OpenPanel("INSERT INTO GT_Monthly (PlateNo, StartTime, EndTime, SectionID, Block) VALUES ('MON-0001', '20000101', '29991231', 'S09', '');")
                   Using Answers As New Dialogs()
                       NewTicket(Panel, Space, Plate)
                       Assert.Equal({Message}, Answers.Texts)
                   End Using
                   ' No refusal may leave a ticket behind in memory.
                   Assert.Equal(0, GT.GetAllTicket.Count)
               End Sub)
    End Sub

    <Fact>
    Public Sub NewTicketOutsideTheChargingHoursIsRefused()
        ' Only S08 is selected, and space 0003 is in its block B8. The B9 all-day rule applies
        ' only to S09, so it has no effect here.
        UI.Run(Sub()
                   ' Section S08's rules ended in 2000: no rule applies now.
                   Dim Panel As PanelTicketClass = OpenPanel("INSERT INTO GT_Section (RegionID, SectionID, SectionName) VALUES ('A1', 'S08', '舊路');" & vbLf &
                                                             "INSERT INTO GT_ParkingSpace (RegionID, SectionID, BlockID, Prefix, SerialStart, SerialEnd, SerialLength) VALUES ('A1', 'S08', 'B8', '', 1, 10, 4);" & vbLf &
                                                             Rate("B8", 0, 0, 1, 99, 10, 10, 0, 1440, "20000101", "20001231"), "S08")
                   Using Answers As New Dialogs()
                       NewTicket(Panel, "0003", "ABC-1234")
                       Assert.Equal({"該車格現在為非收費時段!"}, Answers.Texts)
                   End Using
                   Assert.Equal(0, GT.GetAllTicket.Count)
               End Sub)
    End Sub

    <Fact>
    Public Sub NewTicketForACancelledPlateIsRefused()
        UI.Run(Sub()
                   Dim Panel As PanelTicketClass = OpenPanel("")
                   ' These databases sit at fixed /SDMMC paths rather than in the test's data
                   ' folder, so they outlast the test.
                   Dim Files As String() = {"/SDMMC/CancelCar.sdf", "/SDMMC/CancelCarUpdate.sdf"}
                   Dim Tables As String() = {"CancelCarMain", "CancelCarUpdate"}
                   For i As Integer = 0 To 1
                       If Not IO.File.Exists(Files(i)) Then IO.File.WriteAllBytes(Files(i), New Byte() {})
                       Using Conn As New SqlServerCe.SqlCeConnection("Data Source=" & Files(i))
                           Conn.Open()
                           Using Cmd As New SqlServerCe.SqlCeCommand("CREATE TABLE IF NOT EXISTS " & Tables(i) & " ([CarNo] NVARCHAR(100), [ZipCode] NVARCHAR(100))", Conn)
                               Cmd.ExecuteNonQuery()
                               Cmd.CommandText = "INSERT INTO " & Tables(i) & " (CarNo, ZipCode) VALUES ('CXL-0001', '950')"
                               ' The plate row goes into the main table only. The update table is
                               ' left empty.
                               If i = 0 Then Cmd.ExecuteNonQuery()
                           End Using
                       End Using
                   Next
                   Try
                       Using Answers As New Dialogs()
                           NewTicket(Panel, "0003", "CXL-0001")
                           Assert.Single(Answers.Texts)
                           Assert.StartsWith("此車號為註銷牌照車輛，不開單請回報主管！", Answers.Texts(0))
                           Assert.EndsWith("郵遞區號：950", Answers.Texts(0))
                       End Using
                       Assert.Equal(0, GT.GetAllTicket.Count)
                   Finally
                       Using Conn As New SqlServerCe.SqlCeConnection("Data Source=" & Files(0))
                           Conn.Open()
                           Using Cmd As New SqlServerCe.SqlCeCommand("DELETE FROM CancelCarMain WHERE CarNo = 'CXL-0001'", Conn)
                               Cmd.ExecuteNonQuery()
                           End Using
                       End Using
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub OfficialCarGetsItsMessageAndItsFreeSlots()
        UI.Run(Sub()
                   ' GOV-0001 is an official car allowed in S09, and the system setting gives such
                   ' cars 2 free slots.
                   Dim Panel As PanelTicketClass = OpenPanel("INSERT INTO GT_FreeCar (PlateNo) VALUES ('GOV-0001');" & vbLf &
                                                             "INSERT INTO GT_FreeCar_Area (PlateNo, SectionID) VALUES ('GOV-0001', 'S09');" & vbLf &
                                                             "INSERT INTO GT_System ([Key], Value) VALUES ('FreeCarSlot', '2');")
                   Using Answers As New Dialogs(MsgBoxResult.Ok, Shoot, MsgBoxResult.Yes)
                       NewTicket(Panel, "0003", "GOV-0001")
                       Assert.Equal({"GOV-0001，此車號為縣府公務車！", "Camera", "是否使用此照片完成登錄?(否=重照)"}, Answers.Texts)
                   End Using
                   Dim Ticket As GT_DataSet.GT_TicketRow = GT.GetTicketByPlate("A1", "S09", "0003", "GOV-0001")
                   ' Two free slots, then the regular rate.
                   Assert.Equal({0, 0, 10, 20}, {Ticket.Sum(1), Ticket.Sum(2), Ticket.Sum(3), Ticket.Sum(4)})
                   Assert.Equal(1, Ticket.TicketType)
               End Sub)
    End Sub

    <Fact>
    Public Sub StampBeforeTheNextSlotStartsOrNearTheClosingTimeIsRefused()
        UI.Run(Sub()
                   ' Today's band closes 5 minutes from now and no band follows.
                   Dim NowMinute As Integer = CInt(Math.Floor(Now.TimeOfDay.TotalMinutes))
                   Dim Panel As PanelTicketClass = OpenPanel("INSERT INTO GT_Section (RegionID, SectionID, SectionName) VALUES ('A1', 'S07', '短路');" & vbLf &
                                                             "INSERT INTO GT_ParkingSpace (RegionID, SectionID, BlockID, Prefix, SerialStart, SerialEnd, SerialLength) VALUES ('A1', 'S07', 'B7', '', 1, 10, 4);" & vbLf &
                                                             Rate("B7", 0, 0, 1, 99, 10, 10, NowMinute - 60, NowMinute + 5), "S07,S09")
                   ' The selection changes from the first confirmed section to the second.
                   Panel.ComboBoxParkSections.SelectedIndex = 1
                   Dim Ticket As GT_DataSet.GT_TicketRow = IssuedEarlier(5, "ABC-1234")
                   Panel.TextBoxParkSpace.Text = "0003"
                   Panel.TextBoxCarPlate.Text = "ABC-1234"
                   Using Answers As New Dialogs()
                       Panel.ButtonStampTicket.PerformClick()
                       ' The S09 ticket issued 5 minutes ago has its slot 2 starting 5 minutes
                       ' from now. The refusal message names that start time, and the slot stays
                       ' unstamped.
                       Assert.Equal({"此單尚未到可續單之時間，下一段開始時間" & GT_DataAccessClass.Time(Ticket.StartTime(2))}, Answers.Texts)
                   End Using
                   Assert.Equal(-1, Ticket.StampTime(2))

                   ' An S07 ticket from 25 minutes ago is added to memory only. Its next slot
                   ' falls within the last 10 minutes before the band closes, so the scan is
                   ' refused.
                   Dim Closing As GT_DataSet.GT_TicketRow = GT.CreateNewTicket(Now.AddMinutes(-25), "A1", "S07", "0003", False, False, 1, GT.MaxTicketSlot, "XYZ-5678", "01", "01", "1")
                   GT.GetAllTicket.AddGT_TicketRow(Closing)
                   Using Answers As New Dialogs()
                       Scan(Closing.Barcode2)
                       Assert.True(WaitFor(Function() Answers.Texts.Count = 1))
                       Assert.Equal({"該車格已於結束時間10分鐘內，禁止續單!"}, Answers.Texts)
                   End Using
                   Assert.Equal(-1, Closing.StampTime(2))
               End Sub)
    End Sub

    <Fact>
    Public Sub FullTicketOffersAFollowUpTicketFromTheNextTimeSlot()
        UI.Run(Sub()
                   ' 2-minute slots: ten printed slots from 25 minutes ago, the eleventh 5 minutes ago.
                   Dim Panel As PanelTicketClass = OpenPanel("INSERT INTO GT_Section (RegionID, SectionID, SectionName) VALUES ('A1', 'S07', '短路');" & vbLf &
                                                             "INSERT INTO GT_ParkingSpace (RegionID, SectionID, BlockID, Prefix, SerialStart, SerialEnd, SerialLength) VALUES ('A1', 'S07', 'B7', '', 1, 10, 4);" & vbLf &
                                                             Rate("B7", 0, 0, 1, 99, 2, 5, 0, 1440), "S07")
                   ' With 2-minute slots, ten slots from -25 minutes start at -25, -23 and so on
                   ' up to -7. Slot 11 would start at -5.
                   Dim Ticket As GT_DataSet.GT_TicketRow = GT.CreateNewTicket(Now.AddMinutes(-25), "A1", "S07", "0003", False, False, 1, 10, "ABC-1234", "01", "01", "1")
                   ' Stamping slots 2 to 10 fills every slot the ticket holds.
                   For Slot As Integer = 2 To 10
                       Ticket.StampTime(Slot) = Ticket.StartTime(Slot)
                   Next
                   GT.GetAllTicket.AddGT_TicketRow(Ticket)
                   Dim Before As Integer = Printed().Length
                   ' Yes accepts the offer of a new ticket, and the shot and Yes then photograph
                   ' it.
                   Using Answers As New Dialogs(MsgBoxResult.Yes, Shoot, MsgBoxResult.Yes)
                       Scan(Ticket.Barcode2)
                       Assert.True(WaitFor(Function() Answers.Texts.Count = 3), Answers.ToString)
                       Assert.Equal("此單時段已滿，列印新單?", Answers.Texts(0))
                   End Using
                   Dim FollowUp As GT_DataSet.GT_TicketRow = GT.GetTicketByPlate("A1", "S07", "0003", "ABC-1234")
                   Assert.NotEqual(Ticket.Barcode2, FollowUp.Barcode2)
                   ' The follow-up's first slot starts where slot 11 of the full ticket would have
                   ' started, and it keeps the ticket's parking date.
                   Assert.Equal(Ticket.StartTime(11), FollowUp.StartTime(1))
                   Assert.Equal(Ticket.ParkingDate, FollowUp.ParkingDate)
                   ' Running totals of the 5 rate: 5, then 10.
                   Assert.Equal({5, 10}, {FollowUp.Sum(1), FollowUp.Sum(2)})
                   Assert.Contains("單號:" & FollowUp.Barcode2, Printed().Substring(Before))
               End Sub)
    End Sub

    <Fact>
    Public Sub SlotsFollowTheBandsTheSlotNumbersAndTheOneHourSections()
        UI.Run(Sub()
                   ' B7: 30-minute slots 09:00-10:00 at 20 and, after a gap, 13:00-15:00; slots 3 to 5 cost 30.
                   Dim Panel As PanelTicketClass = OpenPanel("INSERT INTO GT_Section (RegionID, SectionID, SectionName) VALUES ('A1', 'S07', '短路');" & vbLf &
                                                             "INSERT INTO GT_ParkingSpace (RegionID, SectionID, BlockID, Prefix, SerialStart, SerialEnd, SerialLength) VALUES ('A1', 'S07', 'B7', '', 1, 10, 4);" & vbLf &
                                                             Rate("B7", 0, 0, 1, 2, 30, 20, 540, 600) & Rate("B7", 0, 0, 3, 5, 30, 30, 540, 600) &
                                                             Rate("B7", 0, 0, 1, 2, 30, 20, 780, 900) & Rate("B7", 0, 0, 3, 5, 30, 30, 780, 900), "S07")
                   ' Parked at minute 550, which is 09:10, with slots 1 to 10 allowed.
                   Dim Ticket As GT_DataSet.GT_TicketRow = GT.CreateNewTicket(Today.AddMinutes(550), "A1", "S07", "0003", False, False, 1, 10, "ABC-1234", "01", "01", "1")
                   ' 09:10, 09:40, then the next band at 13:00; no rule prices a sixth slot.
                   Assert.Equal({550, 580, 780, 810, 840, -1}, Enumerable.Range(1, 6).Select(Function(s) Ticket.StartTime(s)).ToArray)
                   ' Running totals: 20 + 20 = 40, then 30 a slot gives 70, 100 and 130.
                   Assert.Equal({20, 40, 70, 100, 130}, Enumerable.Range(1, 5).Select(Function(s) Ticket.Sum(s)).ToArray)
                   Assert.Equal(-1, Ticket.StartTime(11))
                   ' Slot 1 is stamped at the minute of issue and credited to the logged-in
                   ' employee 1001.
                   Assert.Equal(CInt(Math.Floor(Now.TimeOfDay.TotalMinutes)), Ticket.StampTime(1))
                   Assert.Equal("1001", Ticket.EmpID(1))
                   Assert.Equal(Ticket.Sum(1), Ticket.CurrentSum)
                   Assert.Equal("T001" & Now.ToString("yyMMdd") & "00001", Ticket.Barcode2)
                   ' The sequence part of the barcode goes up by one with each ticket created on
                   ' the same day.
                   Assert.Equal("T001" & Now.ToString("yyMMdd") & "00002", GT.CreateNewTicket(Today.AddMinutes(550), "A1", "S07", "0003", False, False, 1, 10, "ABC-1234", "01", "01", "1").Barcode2)

                   ' A follow-up from time slot 4 holds slots 4 and 5.
                   Dim FollowUp As GT_DataSet.GT_TicketRow = GT.CreateNewTicket(Today.AddMinutes(550), "A1", "S07", "0003", False, False, 4, 13, "ABC-1234", "01", "01", "1")
                   ' Starting from time slot 4 at 810, the follow-up holds only slots 4 and 5, as
                   ' no rule prices slot 6.
                   Assert.Equal({810, 840, -1}, {FollowUp.StartTime(1), FollowUp.StartTime(2), FollowUp.StartTime(3)})
                   Assert.Equal({30, 60}, {FollowUp.Sum(1), FollowUp.Sum(2)})

                   ' In a section of max60.txt the stay ends an hour after parking.
                   GT_DataAccessClass.max60data.Add("S07", True)
                   Dim OneHour As GT_DataSet.GT_TicketRow = GT.CreateNewTicket(Today.AddMinutes(540), "A1", "S07", "0003", False, False, 1, 10, "ABC-1234", "01", "01", "1")
                   ' Parked at 540, the stay ends at 600, so only the slots at 540 and 570 fit.
                   Assert.Equal({540, 570, -1}, {OneHour.StartTime(1), OneHour.StartTime(2), OneHour.StartTime(3)})
               End Sub)
    End Sub

    <Fact>
    Public Sub RateRulesFollowTheHolidayTypeTheDatesAndTheDiscounts()
        UI.Run(Sub()
                   Dim Today8 As String = Now.ToString("yyyyMMdd")
                   Dim Tomorrow8 As String = Now.AddDays(1).ToString("yyyyMMdd")
                   ' B7: workdays 20 a slot; holiday type 1 (tomorrow) 50; a disability rule 15; an old rule of 99.
                   OpenPanel("INSERT INTO GT_Section (RegionID, SectionID, SectionName) VALUES ('A1', 'S07', '短路');" & vbLf &
                             "INSERT INTO GT_ParkingSpace (RegionID, SectionID, BlockID, Prefix, SerialStart, SerialEnd, SerialLength) VALUES ('A1', 'S07', 'B7', '', 1, 10, 4);" & vbLf &
                             "INSERT INTO GT_Holiday (HolidayID, HolidayDate, HolidayName) VALUES (1, '" & Tomorrow8 & "', '假日');" & vbLf &
                             Rate("B7", 0, 0, 1, 99, 30, 20, 480, 1200) & Rate("B7", 1, 0, 1, 99, 30, 50, 480, 1200) &
                             Rate("B7", 0, 1, 1, 99, 30, 15, 480, 1200) & Rate("B7", 0, 0, 1, 99, 30, 99, 0, 1440, "20000101", "20001231"), "S07")
                   ' The day is given as yyyyMMdd and the minute as the minute of the day. The
                   ' other arguments are held fixed, and the explicit calls below vary them.
                   Dim Rules = Function(Day As String, Minute As Integer, Disability As Boolean) GT.GetRateRules(Day, Minute, "B7", Disability, False, 1, "S07", "0003", False, 0, False, 0)
                   Assert.Equal({20}, Rules(Today8, 600, False).Select(Function(r) r.TicketSlotRate))
                   ' Tomorrow is holiday type 1, so only the holiday rule applies.
                   Assert.Equal({50}, Rules(Tomorrow8, 600, False).Select(Function(r) r.TicketSlotRate))
                   ' With disability the disability rule comes first, ahead of the regular one.
                   Assert.Equal({15, 20}, Rules(Today8, 600, True).Select(Function(r) r.TicketSlotRate))
                   ' The band covers minutes from 480 up to but not including 1200. The rule dated
                   ' in 2000 never shows up.
                   Assert.Empty(Rules(Today8, 1200, False))
                   Assert.Empty(Rules(Today8, 479, False))
                   ' Monthly tickets, and official cars up to their free slot number, pay nothing.
                   Assert.Equal(0, GT.GetRateRules(Today8, 600, "B7", False, True, 1, "S07", "0003", False, 0, False, 0)(0).TicketSlotRate)
                   ' An official car is free up to its free slot number: slot 2 with 2 free slots
                   ' costs 0, while slot 3 pays the regular 20.
                   Assert.Equal(0, GT.GetRateRules(Today8, 600, "B7", False, False, 2, "S07", "0003", True, 2, False, 0)(0).TicketSlotRate)
                   Assert.Equal(20, GT.GetRateRules(Today8, 600, "B7", False, False, 3, "S07", "0003", True, 2, False, 0)(0).TicketSlotRate)
                   ' The disability discount: the slots up to the time slot, at most the allowance left.
                   ' (at the disability rule's 15 a slot).
                   Assert.Equal(45, GT.CalculateDisabilityDiscount(Today8, 600, "B7", 3, 6, "S07", "0003"))
                   ' Time slot 5 is capped by an allowance of 2, giving 2 × 15 = 30. An allowance
                   ' of 0 gives 0.
                   Assert.Equal(30, GT.CalculateDisabilityDiscount(Today8, 600, "B7", 5, 2, "S07", "0003"))
                   Assert.Equal(0, GT.CalculateDisabilityDiscount(Today8, 600, "B7", 5, 0, "S07", "0003"))
               End Sub)
    End Sub

    <Fact>
    Public Sub PlateFormatFollowsTheCarType()
        UI.Run(Sub()
                   OpenPanel("")
                   For Each Plate As String In {"ABC-1234", "AB-1234", "1234-AB", "AB-12", "12-AB", "GOV-0001"}
                       ' Car type 1 accepts three letters with four digits, two letters with four
                       ' digits, and the reversed and short forms listed.
                       Assert.True(GT.ChkCarNo_AllCarType(Plate, "1"), Plate)
                   Next
                   For Each Plate As String In {"A-1234", "ABCD-12", "ABC-12345", "AB0-1234", "12O-AB", "AB-12-34", "ABC1234"}
                       Assert.False(GT.ChkCarNo_AllCarType(Plate, "1"), Plate)
                   Next
                   ' Motorcycles (type 3): three characters, then three or four.
                   Assert.True(GT.ChkCarNo_AllCarType("ABC-123", "3"))
                   Assert.True(GT.ChkCarNo_AllCarType("ABC-1234", "3"))
                   Assert.False(GT.ChkCarNo_AllCarType("AB-1234", "3"))
               End Sub)
    End Sub

    <Fact>
    Public Sub DisabilityTicketIsRefusedOnceTheDaysAllowanceIsUsed()
        UI.Run(Sub()
                   Dim Panel As PanelTicketClass = OpenPanel("INSERT INTO GT_DisabilityParkingSpace (SectionID, ParkingSpaceNo, FreeSlot) VALUES ('S09', '', 1);")
                   ' A disability ticket of the plate on the space from 15 minutes ago: its one stamped
                   ' slot used the allowance of 1, and its second slot is due.
                   Dim Earlier As GT_DataSet.GT_TicketRow = GT.CreateNewTicket(Now.AddMinutes(-15), "A1", "S09", "0004", True, False, 1, GT.MaxTicketSlot, "DSB-0001", "01", "01", "1")
                   GT.GetAllTicket.AddGT_TicketRow(Earlier)
                   Assert.Equal(10, Earlier.DiscountAmount)
                   Panel.ButtonAdditionalButtons.PerformClick()
                   Panel.TextBoxParkSpace.Text = "0004"
                   Panel.TextBoxCarPlate.Text = "DSB-0001"
                   Using Answers As New Dialogs()
                       Panel.ButtonDisability.PerformClick()
                       ' The allowance for the plate on this section's spaces is used up for
                       ' today, so the request is refused.
                       Assert.Equal({"此車牌此路段車格今天已優惠過，請開新單！"}, Answers.Texts)
                   End Using
                   ' Only the earlier ticket exists; the refused request created none.
                   Assert.Equal(1, GT.GetAllTicket.Count)
               End Sub)
    End Sub

#End Region

End Class
