''' <summary>The settings dialog (without data update, ET and delete), FormGTNote and DesignerUtil.</summary>
Public Class SettingsTests
    Implements IDisposable

    ''' <summary>
    ''' Runs after each test, so each one starts without the previous test's main form.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        UI.Run(AddressOf CloseMain)
    End Sub

    ''' <summary>Opens 設定 from the menu and runs Body on it; Answers answer the boxes Body opens. The texts of all.</summary>
    Private Function Settings(ByVal Main As GT_main, ByVal Body As Action(Of FormSetting), ByVal ParamArray Answers() As Object) As List(Of String)
        ' Whatever Acting(Body) returns is placed ahead of Answers, so the answers reply, in
        ' order, to the boxes Body opens. Texts is read before Using disposes the recorder.
        Using All As New Dialogs(New Object() {Acting(Body)}.Concat(Answers).ToArray())
            Main.MainMenuItemConfig.PerformClick()
            Return All.Texts
        End Using
    End Function

    <Fact>
    Public Sub SettingsChangeTheMachineIDSetThePrinterAndOffsetTestPrintAndListMonthlyPlates()
        UI.Run(Sub()
                   ' BBB-222 is inserted before AAA-111, so the alphabetical order in the listed
                   ' plates comes from the program, not from the insert order.
                   NewDatabase("INSERT INTO GT_Monthly (PlateNo, SectionID) VALUES ('BBB-222', 'S01');" & vbLf &
                               "INSERT INTO GT_Monthly (PlateNo, SectionID) VALUES ('AAA-111', 'S01');")
                   Dim Main As GT_main = StartMain()
                   Dim Texts = Settings(Main, Sub(f)
                           f.ButtonChangeMachineID.PerformClick()
                           f.TextBoxPrinterMAC.Text = "00137B000001"
                           f.ButtonSetPrinterMAC.PerformClick()
                           f.ButtonPrinterOffsetDown.PerformClick()
                           f.ButtonTestPrint.PerformClick()
                           RaiseClick(f.ButtonMonthly) ' 月租列表: hidden and disabled as designed
                           f.ButtonClose.PerformClick()
                       End Sub, TypeIn("T777"), MsgBoxResult.Yes)
                   Assert.Equal({"設定", "更改機器ID", "確定更改為T777?", "AAA-111" & Environment.NewLine & "BBB-222"}, Texts)
                   Assert.Equal("T777", Main.GT.MachineID)
                   Assert.Equal("00137B000001", Main.GT.PrinterMacAddress)
                   ' One Down click from the starting offset leaves 10. Down adds 10, as the
                   ' offset test below shows.
                   Assert.Equal("10", Main.GT.PrinterOffset)
                   ' The test print is written to a file named after the printer MAC plus .prn, in
                   ' the folder named by GT_PRINTER_DIR.
                   Dim Printed As String = IO.File.ReadAllText(IO.Path.Combine(Environment.GetEnvironmentVariable("GT_PRINTER_DIR"), "00137B000001.prn"))
                   Assert.Contains("測試列印", Printed)
               End Sub)
    End Sub

    <Fact>
    Public Sub MachineIDChangesOnlyForANonEmptyIDConfirmedWithYes()
        UI.Run(Sub()
                   NewDatabase()
                   Dim Main As GT_main = StartMain()
                   Dim Labels As New List(Of String)
                   Dim Texts = Settings(Main, Sub(f)
                           ' Four clicks use the answers in order. Cancel ends the first. A blank
                           ' ID ends the second without a confirmation. T8 followed by No ends the
                           ' third. " T9 " followed by Yes ends the fourth, and the ID is stored
                           ' trimmed.
                           For Attempt As Integer = 1 To 4
                               f.ButtonChangeMachineID.PerformClick()
                               Labels.Add(Main.GT.MachineID)
                           Next
                           Labels.Add(f.LabelMachineID.Text)
                           f.ButtonClose.PerformClick()
                       End Sub, MsgBoxResult.Cancel, TypeIn("  "), TypeIn("T8"), MsgBoxResult.No, TypeIn(" T9 "), MsgBoxResult.Yes)
                   Assert.Equal({"設定", "更改機器ID", "更改機器ID", "更改機器ID", "確定更改為T8?", "更改機器ID", "確定更改為T9?"}, Texts)
                   ' The ID stays T001 until the fourth attempt. The label shows T9 at once, while
                   ' the dialog is still open.
                   Assert.Equal({"T001", "T001", "T001", "T9", "本機ID：T9"}, Labels)
               End Sub)
    End Sub

    <Fact>
    Public Sub PrinterOffsetStepsByTenWithin0To100()
        UI.Run(Sub()
                   NewDatabase("INSERT INTO GT_System ([Key], Value) VALUES ('PrinterOffset', '95');")
                   Dim Main As GT_main = StartMain()
                   Dim Labels As New List(Of String)
                   Settings(Main, Sub(f)
                           Labels.Add(f.LabelPrinterOffset.Text)
                           f.ButtonPrinterOffsetDown.PerformClick()
                           Labels.Add(f.LabelPrinterOffset.Text)
                           f.ButtonPrinterOffsetUp.PerformClick()
                           Labels.Add(f.LabelPrinterOffset.Text)
                           ' Setting the offset between clicks shows that each click starts from
                           ' the stored value, not from the text of the label.
                           Main.GT.PrinterOffset = "5"
                           f.ButtonPrinterOffsetUp.PerformClick()
                           Labels.Add(f.LabelPrinterOffset.Text)
                           Main.GT.PrinterOffset = "x"
                           f.ButtonPrinterOffsetDown.PerformClick()
                           Labels.Add(f.LabelPrinterOffset.Text)
                           f.ButtonClose.PerformClick()
                       End Sub)
                   ' Down raises the offset and Up lowers it, each by 10, kept within 0 to 100. 95
                   ' Down gives 100, not 105. Up then gives 90. 5 Up gives 0, not -5. The
                   ' unparsable x gives 20 after one Down.
                   Assert.Equal({"上下校正：95", "上下校正：100", "上下校正：90", "上下校正：0", "上下校正：20"}, Labels)
               End Sub)
    End Sub

    <Fact>
    Public Sub WifiOffAndOnSwitchTheRadioAndListTheNetworksThatAreUp()
        UI.Run(Sub()
                   NewDatabase()
                   Dim Main As GT_main = StartMain()
                   Dim Radio As New List(Of Boolean)
                   Dim Status As String = ""
                   Settings(Main, Sub(f)
                           f.ButtonWifiOff.PerformClick()
                           ' Read right after each click, so the list holds the radio state each
                           ' button leaves behind.
                           Radio.Add(Device.GetWLANStatus())
                           f.ButtonWifiOn.PerformClick()
                           Radio.Add(Device.GetWLANStatus())
                           Status = f.LabelNetworkStatus.Text
                           f.ButtonClose.PerformClick()
                       End Sub)
                   Assert.Equal({False, True}, Radio)
                   Dim Lines As String() = Status.Split({Environment.NewLine}, StringSplitOptions.RemoveEmptyEntries)
                   Dim Up = Net.NetworkInformation.NetworkInterface.GetAllNetworkInterfaces().Where(Function(n) n.OperationalStatus = Net.NetworkInformation.OperationalStatus.Up)
                   Assert.Equal("目前有效網路連線", Lines(0))
                   ' The first word of each line after the heading must match the names of the
                   ' interfaces that are up, in the order GetAllNetworkInterfaces returns them.
                   Assert.Equal(Up.Select(Function(n) n.Name), Lines.Skip(1).Select(Function(l) l.Split(" "c)(0)))
               End Sub)
    End Sub

    <Fact>
    Public Sub GTNoteRefusesTheEmptyChoiceAndClosesOnACounty()
        UI.Run(Sub()
                   ' The recorder is given no answers. It collects the texts of the boxes
                   ' FormGTNote raises.
                   Using Note As New FormGTNote, Answers As New Dialogs()
                       Note.Show()
                       ' With nothing selected, OK raises a box and leaves the form open.
                       Note.ButtonOK.PerformClick()
                       Assert.False(Note.IsDisposed)
                       ' Index 18 holds the entry 18.台東縣. Choosing it and pressing OK closes and
                       ' disposes the form.
                       Note.ComboBoxNote.SelectedIndex = 18
                       Note.ButtonOK.PerformClick()
                       Assert.True(Note.IsDisposed)
                       Assert.Equal("18.台東縣", Note.ComboBoxNote.Text)
                       Assert.Equal({"請選擇縣市!"}, Answers.Texts)
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub DesignerUtilTellsTheDesktopCoreLibraryAsDesignTime()
        ' Under Mono the core library carries the desktop framework's key (b77a5c561934e089), not the Compact Framework's.
        Assert.True(EvviRia.DesignerUtil.IsDesignTime())
        Assert.False(EvviRia.DesignerUtil.IsRunTime())
    End Sub
End Class
