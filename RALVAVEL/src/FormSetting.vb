' Settings and maintenance screen for a handheld device. The constructor loads the machine ID,
' printer MAC, printer offset and ticket slot count from the shared GT_DataAccessClass, turns the
' barcode scanner on and starts a timer. Buttons read or write GT properties, or hand the work to
' GT and GT_main. Long-running actions disable the form until they return. The timer and the Wi-Fi
' buttons refresh the network label from the interfaces that are up, and the close button turns
' off the scanner and stops the timer.
Imports Scanner
Imports OpenNETCF.Net.NetworkInformation

Public Class FormSetting
    ''' <summary>
    ''' Shared data-access object passed in by the caller; every setting on this form is read from
    ''' and written back through it.
    ''' </summary>
    Dim GT As GT_DataAccessClass
    ''' <summary>
    ''' Scanner owned by the caller; this form only enables it and subscribes while open.
    ''' </summary>
    Private WithEvents BarcodeScanner As Scanner

    Public Sub New(ByVal GT_DataAccess As GT_DataAccessClass, _
                   ByVal BarcodeScanner As Scanner)

        ' 此為設計工具所需的呼叫。
        InitializeComponent()

        ' 在 InitializeComponent() 呼叫之後加入任何初始設定。
        GT = GT_DataAccess
        LabelMachineID.Text = "本機ID:" + GT.MachineID
        TextBoxPrinterMAC.Text = GT.PrinterMacAddress
        LabelPrinterOffset.Text = "上下校正：" & GT.PrinterOffset

        ' Only 10 and 20 are handled; any other value leaves both radio buttons in their designer
        ' state.
        Select Case GT.MaxTicketSlot
            Case 10
                RadioButtonTenSlotTicket.Checked = True
                RadioButtonTwentySlotTicket.Checked = False
            Case 20
                RadioButtonTenSlotTicket.Checked = False
                RadioButtonTwentySlotTicket.Checked = True
        End Select
        ' The handlers are attached after the initial Checked values are set, so setting them up
        ' does not raise CheckedChanged.
        AddHandler RadioButtonTenSlotTicket.CheckedChanged, AddressOf RadioButtonTenSlotTicket_CheckedChanged
        AddHandler RadioButtonTwentySlotTicket.CheckedChanged, AddressOf RadioButtonTwentySlotTicket_CheckedChanged


        Me.BarcodeScanner = BarcodeScanner
        ' The scanner is switched on here and off again in ButtonClose_Click, so scans reach this
        ' form only while it is open.
        BarcodeScanner.EnableScanner(True)
        AddHandler BarcodeScanner.OnGetBarcodeEvent, AddressOf BarcodeScanner_OnGetBarcodeEvent
        Timer.Enabled = True
    End Sub

    ''' <summary>
    ''' Builds a map of template tokens to sample values and passes it to GT.Printer.Print, then
    ''' writes the elapsed milliseconds to the debug output. Dictionary.Add throws on a repeated
    ''' key, so each token must appear only once.
    ''' </summary>
    Private Sub ButtonTestPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonTestPrint.Click
        Dim TickStart As Integer = Environment.TickCount
        Dim ParameterDictionary As New System.Collections.Generic.Dictionary(Of String, String)


        ParameterDictionary.Add("$PrinterOffset%", GT.PrinterOffset)
        ParameterDictionary.Add("$BAR1111$", "00137B535D19")


        ' Now.Minute is an Integer and is turned into a String implicitly on the way into the
        ' dictionary.
        ParameterDictionary.Add("$Tip$", Now.Minute)

        ' The Gregorian year minus 1911 gives the ROC-era year number. The custom format copies
        ' the CJK characters literally, so for March 7 the suffix is "年03月07日".
        ParameterDictionary.Add("$ParkingDate$", Now.Year - 1911 & Now.ToString("年MM月dd日"))
        ParameterDictionary.Add("$SpecialText$", "測試列印")
        ParameterDictionary.Add("$T01$", Format(DateTime.Now, "HH:mm"))
        ' All twenty time slots get the same current HH:mm value, so the test print fills every
        ' slot.
        ParameterDictionary.Add("$T02$", Format(DateTime.Now, "HH:mm"))
        ParameterDictionary.Add("$T03$", Format(DateTime.Now, "HH:mm"))
        ParameterDictionary.Add("$T04$", Format(DateTime.Now, "HH:mm"))
        ParameterDictionary.Add("$T05$", Format(DateTime.Now, "HH:mm"))
        ParameterDictionary.Add("$T06$", Format(DateTime.Now, "HH:mm"))
        ParameterDictionary.Add("$T07$", Format(DateTime.Now, "HH:mm"))
        ParameterDictionary.Add("$T08$", Format(DateTime.Now, "HH:mm"))
        ParameterDictionary.Add("$T09$", Format(DateTime.Now, "HH:mm"))
        ParameterDictionary.Add("$T10$", Format(DateTime.Now, "HH:mm"))
        ParameterDictionary.Add("$T11$", Format(DateTime.Now, "HH:mm"))
        ParameterDictionary.Add("$T12$", Format(DateTime.Now, "HH:mm"))
        ParameterDictionary.Add("$T13$", Format(DateTime.Now, "HH:mm"))
        ParameterDictionary.Add("$T14$", Format(DateTime.Now, "HH:mm"))
        ParameterDictionary.Add("$T15$", Format(DateTime.Now, "HH:mm"))
        ParameterDictionary.Add("$T16$", Format(DateTime.Now, "HH:mm"))
        ParameterDictionary.Add("$T17$", Format(DateTime.Now, "HH:mm"))
        ParameterDictionary.Add("$T18$", Format(DateTime.Now, "HH:mm"))
        ParameterDictionary.Add("$T19$", Format(DateTime.Now, "HH:mm"))
        ParameterDictionary.Add("$T20$", Format(DateTime.Now, "HH:mm"))
        ParameterDictionary.Add("$U01$", "王小明")

        GT.Printer.Print(ParameterDictionary)

        System.Diagnostics.Debug.WriteLine(Environment.TickCount - TickStart)
    End Sub

    Private Sub ButtonWebserviceUpload_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonWebserviceUpload.Click
        GT.SendWebserviceProcess()
    End Sub

    ''' <summary>
    ''' This handler is also bound to ButtonWebserviceUpload.Click, so that button both calls
    ''' SendWebserviceProcess and shows this update prompt.
    ''' </summary>
    Private Sub ButtonDataUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonDataUpdate.Click, ButtonWebserviceUpload.Click
        Dim TipString = "是否執行資料更新？" & Environment.NewLine & "(否=不更新)"
        Dim Answer = MsgBox(TipString, MsgBoxStyle.YesNo)
        If Answer = MsgBoxResult.No Then
            Me.Enabled = True
        Else
            ' The form is disabled while GT_main runs the update, which blocks repeated taps, and
            ' is enabled again once the call returns.
            Me.Enabled = False
            GT_main.MainMenuItemUpdate_Click(sender, e)
            Me.Enabled = True
        End If
    End Sub

    Private Sub ButtonTheftCarDataUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonTheftCarDataUpdate.Click
        Dim TipString = "是否執行失竊車資料更新？" & Environment.NewLine & "(否=不更新)"
        Dim Answer = MsgBox(TipString, MsgBoxStyle.YesNo)
        If Answer = MsgBoxResult.No Then
            Me.Enabled = True
        Else
            Me.Enabled = False
            GT_main.TheftCarDataUpdate()
            Me.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Progress callback handed to GT.FtpUploadPictureFile. Maximum is set before Value so that
    ''' Value never exceeds the range the ProgressBar allows.
    ''' </summary>
    Private Sub UpdateProgressBar(ByVal Current As Integer, ByVal Total As Integer)
        ProgressBarFtpUpload.Maximum = Total
        ProgressBarFtpUpload.Value = Current
    End Sub

    Private Sub ButtonChangeMachineID_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonChangeMachineID.Click
        ' InputBox returns an empty string on cancel; after Trim, both cancel and whitespace-only
        ' input leave the method without a change.
        Dim NewMachineID = InputBox("新的機器ID", "更改機器ID")
        NewMachineID = NewMachineID.Trim
        If NewMachineID = "" Then Exit Sub
        ' Only Yes applies the new ID; No and Cancel both discard it.
        If MsgBox("確定更改為" & NewMachineID & "?", MsgBoxStyle.YesNoCancel) = MsgBoxResult.Yes Then
            GT.MachineID = NewMachineID
            LabelMachineID.Text = "本機ID：" & GT.MachineID
        End If

    End Sub


    ''' <summary>
    ''' The Up button lowers the stored offset by 10, down to 0. A value that CInt cannot convert is
    ''' treated as 10, so it becomes 0. Example: "35" gives 25.
    ''' </summary>
    Private Sub ButtonPrinterOffsetUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonPrinterOffsetUp.Click
        Dim offset As Integer
        Try
            offset = CInt(GT.PrinterOffset)
        Catch ex As Exception
            offset = 10
        End Try
        offset = offset - 10
        If offset < 0 Then offset = 0
        GT.PrinterOffset = offset.ToString
        LabelPrinterOffset.Text = "上下校正：" & GT.PrinterOffset
    End Sub

    ''' <summary>
    ''' The Down button raises the offset by 10, up to 100. A value that cannot be converted is
    ''' treated as 10 and becomes 20. Example: "95" gives 105, which is clamped to 100.
    ''' </summary>
    Private Sub ButtonPrinterOffsetDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonPrinterOffsetDown.Click
        Dim offset As Integer
        Try
            offset = CInt(GT.PrinterOffset)
        Catch ex As Exception
            offset = 10
        End Try
        offset = offset + 10
        If offset > 100 Then offset = 100
        GT.PrinterOffset = offset.ToString
        LabelPrinterOffset.Text = "上下校正：" & GT.PrinterOffset
    End Sub

    Private Sub ButtonMonthly_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonMonthly.Click
        MsgBox(GT.MonthlyPlateList())
    End Sub

    Private Sub ButtonSetPrinterMAC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSetPrinterMAC.Click
        ' Saves the textbox text as it stands, whether typed or filled in by a scan; scanning
        ' alone does not save it.
        GT.PrinterMacAddress = TextBoxPrinterMAC.Text
    End Sub

    Private Sub ButtonClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonClose.Click
        ' The scanner is disabled and its handler removed before the field is cleared. The timer is
        ' stopped so the label is no longer refreshed. DialogResult.OK then closes the form.
        BarcodeScanner.EnableScanner(False)
        RemoveHandler BarcodeScanner.OnGetBarcodeEvent, AddressOf BarcodeScanner_OnGetBarcodeEvent
        BarcodeScanner = Nothing
        Timer.Enabled = False
    End Sub

    Private Sub BarcodeScanner_OnGetBarcodeEvent(ByVal sender As Object, ByVal e As GetBarcodeEventArgs)
        ' Only 13-character reads are taken as a printer address; other barcodes are ignored. The
        ' text goes into the textbox and needs ButtonSetPrinterMAC to be saved.
        If e.BarcodeLength = 13 Then
            TextBoxPrinterMAC.Text = e.BarcodeTrim
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Throw New Exception("Test Crash")
    End Sub

    Private Sub ButtonWifiOn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonWifiOn.Click
        ' The label is refreshed right away instead of waiting for the next timer tick.
        Device.WLANPowerEnable(True)
        DisplayWifiStatus()
    End Sub

    Private Sub ButtonWifiOff_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonWifiOff.Click
        Device.WLANPowerEnable(False)
        DisplayWifiStatus()
    End Sub

    Private Sub Timer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer.Tick
        ' Any exception from querying the interfaces is swallowed, so a failed refresh does not
        ' end the periodic update.
        Try
            DisplayWifiStatus()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Parses the "Name,IP|Name,IP" string from GetNetworkInterfaceNameIP into one line per
    ''' interface. Known adapter names are replaced with Chinese labels, and other names are shown
    ''' as they are.
    ''' </summary>
    Private Sub DisplayWifiStatus()
        Dim NetworkInterfaceNameIP = GetNetworkInterfaceNameIP()

        Dim NetworkStatus = "目前有效網路連線" + Environment.NewLine

        For Each s As String In NetworkInterfaceNameIP.Split("|"c)
            Dim ss() As String
            ss = s.Split(","c)
            ' When no interface is up, the source string is empty and Split yields a single empty
            ' entry; this check skips it, leaving only the heading.
            If ss.Length < 2 Then Continue For
            Dim Name = ss(0)
            Dim IP = ss(1)

            Select Case Name
                Case "SDCSD30AG1"
                    Name = "WIFI無線網路"
                Case "AX887721"
                    Name = "底座網路"
                Case "Cellular Line"
                    Name = "3G無線網路"
            End Select

            NetworkStatus = NetworkStatus & Name & " " & IP & Environment.NewLine
        Next

        LabelNetworkStatus.Text = NetworkStatus
    End Sub


    Private Function GetNetworkInterfaceNameIP() As String
        Dim AllNetworkInterface() As OpenNETCF.Net.NetworkInformation.NetworkInterface
        AllNetworkInterface = NetworkInterface.GetAllNetworkInterfaces()

        Dim ActiveInterface_NameIP As String = "" 'NET卡名稱及IP
        For Each MyNetworkInterface As NetworkInterface In AllNetworkInterface
            ' Only interfaces reporting Up are listed; each is appended as "Name,IP|", and the
            ' final Trim removes the trailing separator.
            If MyNetworkInterface.OperationalStatus = OperationalStatus.Up Then
                ActiveInterface_NameIP = ActiveInterface_NameIP & MyNetworkInterface.Name & "," & MyNetworkInterface.CurrentIpAddress.ToString & "|"
            End If
        Next

        Return ActiveInterface_NameIP.Trim("|"c)
    End Function


    '************************************************************************************
    '* 名    稱：Private Sub ButtonDataUpload_Click
    '* 功能概要：上傳開單資料檔
    '************************************************************************************
    Private Sub ButtonDataUpload_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonDataUpload.Click
        Me.Enabled = False

        Dim TicketDataFileName As String
        Dim SpecialTicketDataFileName As String

        Dim TipString As String = ""
        ' The prompt labels these two employee IDs as test accounts and shows the name, so the
        ' operator sees that before uploading.
        If GT.LoginEmployeeID = "123456" Or GT.LoginEmployeeID = "12345678" Then
            TipString = String.Format("此為測試帳號[{0}{1}]，{2}是否上傳開單檔？{2}(否=不上傳)", GT.LoginEmployeeID, GT.LoginEmployeeName, Environment.NewLine)
        Else
            TipString = String.Format("是否上傳開單檔？{0}(否=不上傳)", Environment.NewLine)
        End If

        Dim Answer = MsgBox(TipString, MsgBoxStyle.YesNo, "上傳")
        If Answer = MsgBoxResult.No Then '如果用戶選擇否則離開此sub
            Me.Enabled = True
            Exit Sub
        End If


        ' Today's ticket files are named by date and machine ID, with "_2" marking the second
        ' file. An upload runs if either one exists under DataPath\TicketData.
        TicketDataFileName = Now.ToString("yyyyMMdd") & "_" & GT.MachineID & ".txt"
        SpecialTicketDataFileName = Now.ToString("yyyyMMdd") & "_" & GT.MachineID & "_2.txt"

        Dim TickStart As Integer
        TickStart = Environment.TickCount

        If System.IO.File.Exists(GT.DataPath & "\TicketData\" & TicketDataFileName) = True Or System.IO.File.Exists(GT.DataPath & "\TicketData\" & SpecialTicketDataFileName) = True Then
            If GT.FtpUploadTicketFile() = True Then
                ' The elapsed time is the TickCount difference in milliseconds, shown in seconds.
                MsgBox("今日開單檔FTP上傳成功，上傳時間" & TimeSpan.FromMilliseconds(Environment.TickCount - TickStart).TotalSeconds & "秒", MsgBoxStyle.OkOnly)
            Else
                MsgBox("今日開單檔FTP上傳錯誤", MsgBoxStyle.OkOnly)
            End If
        Else
            ' This message names only the main ticket file, even though the check also covers the
            ' "_2" file.
            MsgBox("今日開單檔" & GT.DataPath & "\TicketData\" & TicketDataFileName & "尚未建立，請先開單!")
        End If
        Me.Enabled = True

    End Sub


    '************************************************************************************
    '* 名    稱：Private Sub ButtonPhotoUpload_Click
    '* 功能概要：上傳今日照相資料檔
    '************************************************************************************
    Private Sub ButtonPhotoUpload_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonPhotoUpload.Click
        Me.Enabled = False

        Dim TipString As String = ""
        If GT.LoginEmployeeID = "123456" Or GT.LoginEmployeeID = "12345678" Then
            TipString = String.Format("此為測試帳號[{0}{1}]，{2}是否上傳開單照相檔？{2}(否=不上傳)", GT.LoginEmployeeID, GT.LoginEmployeeName, Environment.NewLine)
        Else
            TipString = String.Format("是否上傳開單照相檔？{0}(否=不上傳)", Environment.NewLine)
        End If

        Dim Answer = MsgBox(TipString, MsgBoxStyle.YesNo, "上傳")
        If Answer = MsgBoxResult.No Then '如果用戶選擇否則離開此sub
            Me.Enabled = True
            Exit Sub
        End If


        Dim ActiveInterfaceIP As String = GetNetworkInterfaceNameIP()

        ' Today's photo folder is the ROC year followed by MMdd, under DataPath\Photo.
        Dim PhotoPath As String = GT.DataPath & "\Photo\" & (Now.Year - 1911).ToString & Now.ToString("MMdd")

        Dim Dirs As String() = Nothing '編號目錄集合
        Dim TickStart As Integer
        TickStart = Environment.TickCount

        ' Only subdirectories are counted, so loose files in the day folder do not trigger an
        ' upload.
        If System.IO.Directory.Exists(PhotoPath) Then
            Dirs = System.IO.Directory.GetDirectories(PhotoPath)
        End If


        ' A missing day folder (Dirs stays Nothing) and one with no subfolders get the same
        ' message.
        If Dirs Is Nothing Then
            MsgBox("今日尚未有開單照相檔，請先開單!")
        ElseIf Dirs.Count = 0 Then
            MsgBox("今日尚未有開單照相檔，請先開單!")
        Else
            ' UpdateProgressBar is passed as the progress callback, so the bar follows the upload
            ' while it runs.
            If GT.FtpUploadPictureFile(AddressOf UpdateProgressBar) = True Then
                MsgBox("今日開單照相檔FTP上傳成功，上傳時間" & TimeSpan.FromMilliseconds(Environment.TickCount - TickStart).TotalSeconds & "秒", MsgBoxStyle.OkOnly)
            Else
                MsgBox("今日開單照相檔FTP上傳錯誤", MsgBoxStyle.OkOnly)
            End If
        End If
        Me.Enabled = True
    End Sub


    Private Sub RadioButtonTenSlotTicket_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub RadioButtonTwentySlotTicket_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    '************************************************************************************
    '* 名    稱：Private Sub ButtonETUpdate_Click
    '* 功能概要：更新昱通資料庫
    '************************************************************************************
    Private Sub ButtonETUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonETUpdate.Click
        Me.Enabled = False
        GT.ETUpdate()
        Me.Enabled = True
    End Sub

    Private Sub ButtonDelData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonDelData.Click
        Dim TipString = "是否執行資料刪除？" & Environment.NewLine & "(否=不刪除)"
        Dim Answer = MsgBox(TipString, MsgBoxStyle.YesNo)
        If Answer = MsgBoxResult.No Then
            Me.Enabled = True
        Else
            Me.Enabled = False
            ' The cleanup runs with the form disabled, and the completion message appears only
            ' after FlashStorageCleanUp returns.
            GT.FlashStorageCleanUp(10)
            MsgBox("清除完成")
            Me.Enabled = True
        End If
    End Sub

    '************************************************************************************
    '* 名    稱：Private Sub ButtonTicketLuyeUpdate_Click
    '* 功能概要：下載鹿野高台停車單資料
    '************************************************************************************
    Private Sub ButtonTicketLuyeUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonTicketLuyeUpdate.Click
        ' The download is refused before any prompt while GT is still loading its data.
        If GT.IsInitialized = False Then
            MsgBox("資料仍在讀取中，請稍待片刻")
            Exit Sub
        End If

        Dim TipString = "是否執行機車計次停車單下載？" & Environment.NewLine & "(否=不下載)"
        Dim Answer = MsgBox(TipString, MsgBoxStyle.YesNo)
        If Answer = MsgBoxResult.No Then
            Me.Enabled = True
        Else
            Me.Enabled = False
            GT_main.TicketLuyeUpdate()
            Me.Enabled = True
        End If
    End Sub
End Class
