' Handles the ticket panel's camera flows for new, stamped and filled slots, its hardware-key
' navigation, the replacement of regular tickets by disability tickets, and a few control
' handlers. A scanned second barcode enters TicketStampProcess. It checks the ticket against the
' rate rules. It then either stamps the next slot through StampTicketPhotoShootingFlow, or prints
' a follow-up ticket and passes it to NewTicketPhotoShootingFlow. Each camera flow disables the
' top-level control, repeats the camera dialog until a photo file exists and the user accepts it,
' saves through GT, and enables the control again. The shared fields ConStamp, FreeCarYN,
' DisabilityUsedSlot and FreeCar_Journalist_YN are reset at the start and end of
' TicketStampProcess; ConStamp, set by the stamp flow, lets TicketStampProcess call itself for a
' further slot that is already due.
Imports RALVAVEL.GT_DataAccessClass
Partial Public Class PanelTicketClass
    Inherits System.Windows.Forms.UserControl

#Region "Camera"
    ''' <summary>
    ''' Photographs a ticket made by GT.CreateNewTicket. Only when the user accepts the photo is the
    ''' row added to GT's ticket table, the database saved and the ticket file written. If no photo
    ''' exists after the camera closes, or the user picks Cancel, the row is never added.
    ''' </summary>
    Private Sub NewTicketPhotoShootingFlow(ByVal Ticket As GT_DataSet.GT_TicketRow)
        ' The stopwatch is reset and restarted just before ShowDialog, so the "after showdialog"
        ' entry times only the camera dialog.
        Dim strw As New OpenNETCF.Diagnostics.Stopwatch

        ' Disabling the top-level control blocks the whole form while the camera and prompts are
        ' open, and every exit path below enables it again.
        Me.TopLevelControl.Enabled = False

        ' A new ticket's photo always gets the suffix 00. The stamp flow derives the suffix from
        ' the slot minus one, so slot 1 of a stamp also maps to 00.
        Dim img_file_name As String = Ticket.Barcode2 & "-00.jpg"
        ' Photos are filed by the moment of shooting, not by the ticket's parking date: under
        ' DataPath\Photo, a folder named with the year less 1911 followed by MMdd, then a folder
        ' for the two-digit hour.
        Dim pic_dir As String = GT.DataPath & "\Photo\" & (Now.Year - 1911).ToString & Now.ToString("MMdd") & "\" & Now.ToString("HH") & "\"
        Dim img_path As String = pic_dir & img_file_name

        ' Caption passed to the camera: plate, barcode with _00, the parking date with the same
        ' year offset, and the first slot's start time formatted by GT_DataAccessClass.Time.
        Dim txt As String = Ticket.CarPlateNo & " " & Ticket.Barcode2 & "_00 " & (Ticket.ParkingDate.Year - 1911).ToString & _
                            Ticket.ParkingDate.ToString("/MM/dd") & " " & GT_DataAccessClass.Time(Ticket.StartTime(1))
        Dim txt_label As String = "單號:" & Ticket.Barcode2 & System.Environment.NewLine
        ' The current time is counted in whole minutes since midnight, floored, before formatting.
        ' For example, 14:05:40 gives 845. The slot text is fixed at 1 because a new ticket starts
        ' at its first slot.
        Dim txt_info As String = "車格:" & GT.GetRegionName(Ticket.RegionID) & GT.GetSectionName(Ticket.SectionID) & Ticket.ParkingSpaceNo & System.Environment.NewLine & _
                                 "車牌:" & Ticket.CarPlateNo & System.Environment.NewLine & _
                                 "時段:" & GT_DataAccessClass.Time(Ticket.StartTime(1)) & "(第" & 1 & "段)" & System.Environment.NewLine & _
                                 "現在時間:" & GT_DataAccessClass.Time(CInt(Math.Floor(Now.TimeOfDay.TotalMinutes))) & System.Environment.NewLine

        Dim result As MsgBoxResult

        Do
            ' A fresh Camera is built on each pass because the previous one is disposed at the end
            ' of the pass. Success is judged only by whether a file exists at img_path after the
            ' dialog closes.
            Dim camera1 As New RALVAVEL.Camera(img_path, txt, txt_label, txt_info, "", "")

            If Not IO.Directory.Exists(pic_dir) Then
                IO.Directory.CreateDirectory(pic_dir)
            End If
            ' A leftover file from an earlier pass or run is deleted first, so it can't pass for a
            ' new photo in the existence check below.
            If IO.File.Exists(img_path) Then
                IO.File.Delete(img_path)
            End If

            strw.Stop()
            Device.PerformanceLog("NewTicket", strw, "before showdialog")
            strw.Reset()
            strw.Start()
            camera1.ShowDialog()                        'call offline camera
            strw.Stop()
            Device.PerformanceLog("NewTicket", strw, "after showdialog")

            camera1.Dispose()
            GC.SuppressFinalize(camera1)

            ' No file means the camera was closed without a shot. The new ticket is abandoned
            ' without being added, although TicketStampProcess has already printed it.
            If Not IO.File.Exists(img_path) Then
                MsgBox("新單取消")
                Me.TopLevelControl.Enabled = True
                Exit Sub
            End If

            ' Yes accepts the photo, No loops back to retake it, and Cancel leaves without adding
            ' the ticket.
            result = MsgBox("是否使用此照片完成登錄?(否=重照)", MsgBoxStyle.YesNoCancel, "登錄")

        Loop While result = MsgBoxResult.No

        Select Case result
            Case MsgBoxResult.Yes
                ' The row must be in the table before UpdateDB so that the save includes it. It
                ' stays added even if saving or writing the file throws.
                GT.GetAllTicket.AddGT_TicketRow(Ticket)
                Try
                    ' Only when the logged-in employee ID equals this fixed value is the ticket
                    ' marked as already uploaded before saving.
                    If GT.LoginEmployeeID = "12345678" Then
                        Ticket.WebserviceUploaded = True
                    End If
                    GT.UpdateDB()
                    GT.WriteTicketToFile(Ticket)
                Catch ex As Exception
                    ' Device.ErrorLog receives the joined ticket fields and the exception, and its
                    ' return value is appended to the message.
                    MsgBox("錯誤發生，詳細請開" & Device.ErrorLog(GT.JoinTicketFieldData(Ticket), ex))
                End Try
            Case MsgBoxResult.Cancel
                Me.TopLevelControl.Enabled = True
                Exit Sub
        End Select

        ' Reached only after Yes, because Cancel returns before this point.
        Call ResetTicketIssue()
        Me.TopLevelControl.Enabled = True

    End Sub

    ''' <summary>
    ''' Stamps the ticket with this second barcode. It refuses when the barcode is malformed or
    ''' unknown, when the current band closes within StopStampTicketTime with no later band, when no
    ''' slot is left, or when the next slot hasn't started. Past GT.MaxTicketSlot it offers a
    ''' follow-up ticket instead. The scanner stays off for the whole run. Each refusal turns it
    ''' back on, and the recursive path keeps it off for the next round.
    ''' </summary>
    Private Sub TicketStampProcess(ByVal Barcode2 As String)

        ' The reset flags below are set only on the new-ticket path, so clearing them first keeps
        ' values from an earlier scan from carrying over.
        BarcodeScanner.EnableScanner(False)         ' Avoid too many scan events
        ConStamp = False            'reset flag
        FreeCarYN = False
        DisabilityUsedSlot = -1
        FreeCar_Journalist_YN = False

        ' Check if Barcode2 has been input
        If Barcode2.Length <> 15 Then
            ' Any length other than 15 ends the run here.
            MsgBox("條碼格式不正確!")
            BarcodeScanner.EnableScanner(True)
            Exit Sub
        End If

        ' Find Ticket
        Dim Ticket As GT_DataSet.GT_TicketRow
        Ticket = GT.GetTicketByB2(Barcode2)
        If Ticket Is Nothing Then
            MsgBox("查無此單!")
            BarcodeScanner.EnableScanner(True)
            Exit Sub
        End If

        'Using a RateRule to catch unchangeable data
        Dim Slot As Integer = GT.FindNextTicketSlot(Ticket)
        ' Slot is the ticket's own slot index, where 0 means none is left. TimeSlot is the
        ' rule-based time slot from which a follow-up ticket starts.
        Dim TimeSlot As Integer = GT.FindNextTimeSlot(Ticket)
        Dim BlockID As String = GT.GetBlockID(Ticket.RegionID, Ticket.SectionID, Ticket.ParkingSpaceNo)
        Dim RateRules As GT_DataSet.GT_RateRow()
        ' The first returned rule is taken as the current band. Its EndTime is in minutes since
        ' midnight, like the floored current time.
        RateRules = GT.GetRateRules(Ticket.ParkingDate, BlockID, False, False, 0, Ticket.SectionID, Ticket.ParkingSpaceNo)       ' get Current section

        ' Validation to prevent stamp ticket if current section is going to close within StopStampTicketTime
        If RateRules(0).EndTime - Math.Floor(Now.TimeOfDay.TotalMinutes) < StopStampTicketTime Then  ' current section left time < StopStampTicketTime
            ' Worked case: the band ends at 1080, StopStampTicketTime is 30 and it is now 1060.
            ' Since 20 is less than 30, a band starting at 1081 is looked up for today's date. If
            ' there is none, stamping is refused.
            Dim NextRateRule As GT_DataSet.GT_RateRow() = GT.GetRateRules(Now.ToString("yyyyMMdd"), RateRules(0).EndTime + 1, BlockID, False, False, 0, Ticket.SectionID, Ticket.ParkingSpaceNo, False, 0, False, 0) ' the band of next section
            If NextRateRule.Count = 0 Then      ' no other time band is available after current time band
                MsgBox(String.Format("該車格已於結束時間{0}分鐘內，禁止續單!", StopStampTicketTime))
                BarcodeScanner.EnableScanner(True)
                Exit Sub
            End If
        End If

        ' FindNextTicketSlot returns 0 when no slot is open.
        If Slot = 0 Then
            MsgBox("此單已無可續單之時段!!")
            BarcodeScanner.EnableScanner(True)
            Exit Sub
        End If
        ' Stamping too early is refused. For example, a slot starting at 600 cannot be stamped at
        ' minute 590.
        If Ticket.StartTime(Slot) > Math.Floor(Now.TimeOfDay.TotalMinutes) Then
            MsgBox("此單尚未到可續單之時間，下一段開始時間" & GT_DataAccessClass.Time(Ticket.StartTime(Slot)))
            BarcodeScanner.EnableScanner(True)
            Exit Sub
        End If
        ' A slot index past MaxTicketSlot means the printed ticket is full, so further time goes
        ' on a new ticket.
        If Slot > GT.MaxTicketSlot Then ' Need a new ticket and new open a camera
            Dim LastNewTicket As GT_DataSet.GT_TicketRow
            ' Get the last new ticket stamp
            LastNewTicket = GT.GetTicketByPlate(Ticket.RegionID, Ticket.SectionID, Ticket.ParkingSpaceNo, Ticket.CarPlateNo)
            ' When the latest ticket for this space and plate starts later than the scanned one, a
            ' follow-up has already been printed and must be scanned instead. If the lookup
            ' returns the scanned ticket itself, the start times are equal and the check passes.
            If LastNewTicket.S1_StartTime > Ticket.S1_StartTime Then
                MsgBox("此單時段已滿並已有列印過新續單，請用新單以作續單作業!")
                BarcodeScanner.EnableScanner(True)
                Exit Sub
            End If
            ' A start time of -1 marks a slot with no time band.
            If Ticket.StartTime(GT.MaxTicketSlot + 1) = -1 Then      ' no more empty slot in this ticket
                MsgBox("此單已無可續單之時段!!")
                BarcodeScanner.EnableScanner(True)
                Exit Sub
            End If
            Select Case MsgBox("此單時段已滿，列印新單?", MsgBoxStyle.YesNo)
                Case MsgBoxResult.Yes
                    ' The allowance is counted in slots, and the message halves it as hours. An
                    ' allowance of 6 slots reads as 3 hours. Past the allowance the user is only
                    ' told, and the ticket is still created.
                    If Ticket.RateType = GT_RateRule_RateType.Disability Then
                        DisabilityUsedSlot = GT.GetTicketDisabilitySlot(Ticket.SectionID, Ticket.ParkingSpaceNo, Ticket.CarPlateNo, "")
                        If DisabilityUsedSlot >= GT.GetSectionDisabilitySlot(Ticket.SectionID, Ticket.ParkingSpaceNo) Then
                            MsgBox(String.Format("此車牌今日身障優惠已超過{0}小時，將印出一般收費單！", GT.GetSectionDisabilitySlot(Ticket.SectionID, Ticket.ParkingSpaceNo) / 2))
                        End If
                    End If

                    ' Free-car and journalist checks apply only to non-disability tickets. The
                    ' journalist check runs only when the free-car check didn't leave FreeCarYN
                    ' set.
                    If Ticket.RateType <> GT_RateRule_RateType.Disability Then ' 身障的車牌不會是公務車
                        ' Check if the car is free car
                        If GT.CheckFreeCar(Ticket.SectionID, Ticket.ParkingSpaceNo, Ticket.CarPlateNo) = True Then
                            MsgBox(Ticket.CarPlateNo & "，此車號為縣府公務車！")
                            FreeCarYN = True
                            ' Once the plate's free slots for today reach GT.GetFreeCarSlot, the
                            ' flag is cleared again, which lets the journalist check run next.
                            If GT.GetTicketFreeCarSlot(Ticket.SectionID, Ticket.CarPlateNo, "") >= GT.GetFreeCarSlot Then
                                MsgBox(String.Format("此車牌今日優惠已超過{0}小時，將印出一般收費單！", GT.GetFreeCarSlot / 2))
                                FreeCarYN = False
                            End If
                        End If

                        If FreeCarYN = False Then
                            ' Check if the car is journalist free car
                            If GT.CheckFreeCar_Journalist(Ticket.CarPlateNo, IIf(GT.CheckMotorYN(Ticket.CarType), "M", "C")) = True Then
                                MsgBox(Ticket.CarPlateNo & "，此車號為記者車！")
                                FreeCar_Journalist_YN = True
                                If GT.GetTicketFreeCar_Journalist_Slot(Ticket.SectionID, Ticket.CarPlateNo, "") >= GT.GetFreeCar_Journalist_Slot Then
                                    MsgBox(String.Format("此車牌今日優惠已超過{0}小時，將印出一般收費單！", GT.GetFreeCar_Journalist_Slot / 2))
                                    FreeCar_Journalist_YN = False
                                End If
                            End If
                        End If
                    End If

                    ' The follow-up copies the space, plate and car details and the disability and
                    ' free flags from the old rate type. It covers time slots TimeSlot through
                    ' TimeSlot+MaxTicketSlot-1; for example, TimeSlot 5 with MaxTicketSlot 4 gives
                    ' 5 to 8.
                    Dim NewTicket As GT_DataSet.GT_TicketRow = GT.CreateNewTicket(Ticket.ParkingDate, Ticket.RegionID, _
                                                        Ticket.SectionID, Ticket.ParkingSpaceNo, _
                                                        Ticket.RateType = GT_RateRule_RateType.Disability, Ticket.RateType = GT_RateRule_RateType.Free, _
                                                        TimeSlot, (TimeSlot + GT.MaxTicketSlot - 1), _
                                                        Ticket.CarPlateNo, Ticket.CarMake, Ticket.CarColor, Ticket.CarType)
                    ' Printing happens before the photo, so cancelling the photo doesn't undo the
                    ' printout.
                    GT.PrintTicket(NewTicket)
                    NewTicketPhotoShootingFlow(NewTicket)
                ' No creates nothing and falls through to the tail below.
                Case MsgBoxResult.No
            End Select
        Else
            ' The stamp is recorded as floored minutes since midnight, with the current employee
            ' and the running sum for this slot. The upload mark is cleared.
            ' StampTicketPhotoShootingFlow rolls these changes back with RejectChanges if the
            ' photo is cancelled.
            Ticket.StampTime(Slot) = CInt(Math.Floor(Now.TimeOfDay.TotalMinutes))
            Ticket.EmpID(Slot) = GT.LoginEmployeeID
            Ticket.CurrentSum = Ticket.Sum(Slot)
            Ticket.SetWebserviceUploadedNull()

            If Ticket.RateType = GT_RateRule_RateType.Disability Then
                Dim UsedDisabilitySlot As Integer = 0
                ' Remaining allowance is the section's allowance minus the slots already used. For
                ' example, 6 minus 2 leaves 4 slots for the discount calculation.
                UsedDisabilitySlot = GT.GetTicketDisabilitySlotByBarcode2(Ticket.SectionID, Ticket.ParkingSpaceNo, Ticket.CarPlateNo, Ticket.Barcode2)
                UsedDisabilitySlot = GT.GetSectionDisabilitySlot(Ticket.SectionID, Ticket.ParkingSpaceNo) - UsedDisabilitySlot
                Ticket.DiscountAmount = GT.CalculateDisabilityDiscount(Ticket.ParkingDate.ToString("yyyyMMdd"), CInt(Math.Floor(Ticket.ParkingDate.TimeOfDay.TotalMinutes)), BlockID, TimeSlot, UsedDisabilitySlot, Ticket.SectionID, Ticket.ParkingSpaceNo)
            End If

            ' The stamp flow sets ConStamp to True only when the user confirms the stamp.
            StampTicketPhotoShootingFlow(Ticket, Slot)
        End If

        ' After a confirmed stamp, if the next slot exists and has already started, the same
        ' barcode runs again to stamp it. For example, with slots starting at 600 and 660 and the
        ' time at 700, slot 1 is stamped and then slot 2.
        If ConStamp = True And (Ticket.StartTime(Slot + 1) <> -1) And Ticket.StartTime(Slot + 1) <= Math.Floor(Now.TimeOfDay.TotalMinutes) Then
            'Repeat when stamping multiple ticket at same time with same barcode2
            TicketStampProcess(Ticket.Barcode2)
        Else
            ' Otherwise the run ends: the scanner is enabled again and the shared flags are
            ' cleared.
            BarcodeScanner.EnableScanner(True)
            FreeCarYN = False
            DisabilityUsedSlot = -1
            FreeCar_Journalist_YN = False
        End If

    End Sub

    ''' <summary>
    ''' Photographs the stamp for ticket_slot. The must-stamp time, amount and stamp count are shown
    ''' in the camera. Yes saves the stamped row, No retakes the photo, and Cancel or a missing
    ''' photo discards the row's pending changes. ConStamp ends up True only on Yes, which
    ''' TicketStampProcess reads to decide whether to continue.
    ''' </summary>
    Private Sub StampTicketPhotoShootingFlow(ByVal ticket As GT_DataSet.GT_TicketRow, ByVal ticket_slot As Integer)
        Dim strw As New OpenNETCF.Diagnostics.Stopwatch
        Dim flag As Boolean

        Me.TopLevelControl.Enabled = False

        flag = False

        ' These values are computed once, from the row already carrying the caller's stamp.
        Dim StampTime As String = GT.FindMustStampTime(ticket)
        Dim StampMoney As Integer = GT.FindMustStampMoney(ticket)
        Dim StampCount As Integer = GT.StampCount(ticket)

        ' The suffix is the slot less one, padded to two digits, so slot 1 gives "-00" and slot 12
        ' gives "-11".
        Dim img_file_name As String = ticket.Barcode2 & "-" & (ticket_slot - 1).ToString.PadLeft(2, "0") & ".jpg"

        Dim pic_dir As String = GT.DataPath & "\Photo\" & (Now.Year - 1911).ToString & Now.ToString("MMdd") & "\" & Now.ToString("HH") & "\"
        Dim img_path As String = pic_dir & img_file_name

        Dim txt As String = ticket.CarPlateNo & " " & ticket.Barcode2 & "_" & (ticket_slot - 1).ToString.PadLeft(2, "0") & " " & (ticket.ParkingDate.Year - 1911).ToString & _
                            ticket.ParkingDate.ToString("/MM/dd") & " " & GT_DataAccessClass.Time(ticket.StartTime(ticket_slot))

        Dim txtPlate As String = ticket.CarPlateNo
        Dim txtMust As String = StampTime
        Dim txtMoney As String = StampMoney.ToString
        Dim txtCount As String = StampCount.ToString

        Dim PromptMessage As String

        Do
            Dim camera1 As New RALVAVEL.Camera(img_path, txt, txtPlate, txtMust, txtMoney, txtCount)

            If Not IO.Directory.Exists(pic_dir) Then
                IO.Directory.CreateDirectory(pic_dir)
            End If
            If IO.File.Exists(img_path) Then
                IO.File.Delete(img_path)
            End If

            strw.Stop()
            Device.PerformanceLog("StampTicket", strw, "before showdialog")
            strw.Reset()
            strw.Start()
            camera1.ShowDialog()                        'call offline camera
            strw.Stop()
            Device.PerformanceLog("StampTicket", strw, "after showdialog")

            camera1.Dispose()
            GC.SuppressFinalize(camera1)

            ' RejectChanges undoes the stamp fields set by TicketStampProcess, and clearing
            ' ConStamp stops the repeat. ResetTicketIssue is not called on this path, unlike on
            ' Cancel.
            If Not IO.File.Exists(img_path) Then
                ticket.RejectChanges()
                MsgBox("續單取消!")
                Me.TopLevelControl.Enabled = True
                ConStamp = False
                Exit Sub
            End If

            PromptMessage = "單號:" & ticket.Barcode2 & System.Environment.NewLine & _
                            "車牌:" & ticket.CarPlateNo & System.Environment.NewLine & _
                            "時段:" & GT_DataAccessClass.Time(ticket.StartTime(ticket_slot)) & "(第" & ticket_slot & "段)" & System.Environment.NewLine & _
                            "現在時間:" & GT_DataAccessClass.Time(CInt(Math.Floor(Now.TimeOfDay.TotalMinutes))) & System.Environment.NewLine & _
                            "是否要完成續續此時段?(取消=取消續單)"
            ' No keeps flag False, so the loop retakes the photo under the same file name.
            Select Case MsgBox(PromptMessage, MsgBoxStyle.YesNoCancel)
                Case MsgBoxResult.Yes
                    flag = True
                    ConStamp = True


                Case MsgBoxResult.No
                    flag = False
                    ConStamp = False
                    ' Do nothing
                Case MsgBoxResult.Cancel
                    ticket.RejectChanges()
                    Call ResetTicketIssue()
                    Me.TopLevelControl.Enabled = True
                    ConStamp = False
                    Exit Sub
            End Select

        Loop Until flag = True

        Try
            ' The same fixed-ID rule as for a new ticket marks the row as uploaded before saving.
            If GT.LoginEmployeeID = "12345678" Then
                ticket.WebserviceUploaded = True
            End If
            GT.UpdateDB()
            GT.WriteTicketToFile(ticket)
        Catch ex As Exception
            MsgBox("錯誤發生，詳細請開" & Device.ErrorLog(GT.JoinTicketFieldData(ticket), ex))
        End Try
        ' Runs even after a failed save, whose details were already shown through Device.ErrorLog.
        Call ResetTicketIssue()
        Me.TopLevelControl.Enabled = True
    End Sub

    ''' <summary>
    ''' Photographs a missing slot identified only by barcode and slot number, then records it
    ''' through GT.InsertGTTicket2 and GT.WriteGTTicket2. The caption uses the current date and
    ''' time, because no ticket row is loaded here.
    ''' </summary>
    Private Sub ComSlotPhotoShootingFlow(ByVal Barcode2 As String, ByVal Barcode3 As String, ByVal CarNo As String, ByVal Slot As Integer)
        Dim strw As New OpenNETCF.Diagnostics.Stopwatch
        Dim flag As Boolean

        Me.TopLevelControl.Enabled = False

        flag = False

        Dim img_file_name As String = Barcode2 & "-" & (Slot - 1).ToString.PadLeft(2, "0") & ".jpg"

        Dim pic_dir As String = GT.DataPath & "\Photo\" & (Now.Year - 1911).ToString & Now.ToString("MMdd") & "\" & Now.ToString("HH") & "\"
        Dim img_path As String = pic_dir & img_file_name

        Dim txt As String = CarNo & " " & Barcode2 & "_" & (Slot - 1).ToString.PadLeft(2, "0") & " " & (Now.Year - 1911).ToString & _
                            Now.ToString("/MM/dd") & " " & Now.ToString("HH:mm")

        Dim txtPlate As String = CarNo
        Dim txtMust As String = ""
        Dim txtMoney As String = ""
        Dim txtCount As String = ""

        Dim PromptMessage As String

        Do
            Dim camera1 As New RALVAVEL.Camera(img_path, txt, txtPlate, txtMust, txtMoney, txtCount)

            If Not IO.Directory.Exists(pic_dir) Then
                IO.Directory.CreateDirectory(pic_dir)
            End If
            If IO.File.Exists(img_path) Then
                IO.File.Delete(img_path)
            End If

            strw.Stop()
            Device.PerformanceLog("StampTicket", strw, "before showdialog")
            strw.Reset()
            strw.Start()
            camera1.ShowDialog()                        'call offline camera
            strw.Stop()
            Device.PerformanceLog("StampTicket", strw, "after showdialog")

            camera1.Dispose()
            GC.SuppressFinalize(camera1)

            If Not IO.File.Exists(img_path) Then
                MsgBox("續單取消!")
                Me.TopLevelControl.Enabled = True
                Exit Sub
            End If

            PromptMessage = "單號:" & Barcode2 & System.Environment.NewLine & _
                            "車牌:" & CarNo & System.Environment.NewLine & _
                            "格數:(第" & Slot & "段)" & System.Environment.NewLine & _
                            "現在時間:" & GT_DataAccessClass.Time(CInt(Math.Floor(Now.TimeOfDay.TotalMinutes))) & System.Environment.NewLine & _
                            "是否要補此格?"
            ' The loop never repeats here: Yes ends it and No returns without saving, unlike the
            ' stamp flow where No retakes the photo.
            Select Case MsgBox(PromptMessage, MsgBoxStyle.YesNo)
                Case MsgBoxResult.Yes
                    flag = True
                Case MsgBoxResult.No
                    ' Do nothing
                    flag = False
                    Me.TopLevelControl.Enabled = True
                    Exit Sub
            End Select

        Loop Until flag = True

        Try
            ' CInt rounds the minutes to the nearest whole number instead of flooring them as
            ' elsewhere; for example, 845.6 becomes 846.
            GT.InsertGTTicket2(Barcode2, Slot, CInt(Now.TimeOfDay.TotalMinutes), GT.LoginEmployeeID)
            GT.WriteGTTicket2(Barcode2, Slot, CInt(Now.TimeOfDay.TotalMinutes), GT.LoginEmployeeID)
        Catch ex As Exception
            ' On failure only a generic message is shown, and no error log is written.
            MsgBox("錯誤發生!")
            Me.TopLevelControl.Enabled = True
            Exit Sub
        End Try

        Me.TopLevelControl.Enabled = True
        MsgBox("補格成功!")
    End Sub

#End Region

#Region "Hardware keyboard mapping"
    ''' <summary>
    ''' Maps hardware keys while the panel's second tab is selected. Enter moves focus forward, Up
    ''' and Down step through the park sections, and Left and Right page the parking space. These
    ''' five keys are marked handled on every tab, and other keys are left alone.
    ''' </summary>
    Public Sub HardwareKeyboardHandler(ByVal key As Keys, ByVal e As KeyEventArgs)
        Select Case key
            Case VirtualKeyStates.VK_RETURN
                If TabControlTicket.SelectedIndex = 1 Then
                    ' Injects a Tab key press, so Enter moves focus to the next field.
                    Device.keybd_event(VirtualKeyStates.VK_TAB, 9, 0, 0)
                End If
                e.Handled = True
                Exit Sub

            Case VirtualKeyStates.VK_UP
                If TabControlTicket.SelectedIndex = 1 Then
                    ' The bounds checks keep Up at the first section and Down at the last.
                    If ComboBoxParkSections.SelectedIndex > 0 Then
                        ComboBoxParkSections.SelectedIndex -= 1
                    End If
                End If
                e.Handled = True
                Exit Sub

            Case VirtualKeyStates.VK_DOWN
                If TabControlTicket.SelectedIndex = 1 Then
                    If ComboBoxParkSections.SelectedIndex < ComboBoxParkSections.Items.Count - 1 Then
                        ComboBoxParkSections.SelectedIndex += 1
                    End If
                End If
                e.Handled = True
                Exit Sub

            Case VirtualKeyStates.VK_LEFT
                If TabControlTicket.SelectedIndex = 1 Then
                    ' The button handlers are called directly with Nothing arguments.
                    ButtonParkSpacePrevious_Click(Nothing, Nothing)
                End If
                e.Handled = True
                Exit Sub

            Case VirtualKeyStates.VK_RIGHT
                If TabControlTicket.SelectedIndex = 1 Then
                    ButtonParkSpaceNext_Click(Nothing, Nothing)
                End If
                e.Handled = True
                Exit Sub
        End Select
    End Sub

#End Region

#Region "ReplaceTicket"
    ''' <summary>
    ''' Keeps only digits and A-Z, in upper case. For example, "ab-1" becomes "AB1". Setting Text
    ''' raises TextChanged again, and the second pass changes nothing, so it stops there.
    ''' </summary>
    Private Sub TextBoxReplaceTicket1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxReplaceTicket1.TextChanged
        Dim legalCharacters As String = "0123456789ABCDEFGHIJKLMNOPQRSTUVWXYZ"
        Dim str As String = TextBoxReplaceTicket1.Text

        For Each c As Char In str.ToUpper.ToCharArray
            If Not legalCharacters.Contains(c) Then
                str = str.Replace(c, "")
            End If
        Next

        TextBoxReplaceTicket1.Text = str.ToUpper

    End Sub

    ''' <summary>
    ''' Same filter as the first box.
    ''' </summary>
    Private Sub TextBoxReplaceTicket2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxReplaceTicket2.TextChanged

        ' Limit Input for Capital Letters and Numbers
        Dim legalCharacters As String = "0123456789ABCDEFGHIJKLMNOPQRSTUVWXYZ"
        Dim str As String = TextBoxReplaceTicket2.Text

        For Each c As Char In str.ToUpper.ToCharArray
            If Not legalCharacters.Contains(c) Then
                str = str.Replace(c, "")
            End If
        Next

        TextBoxReplaceTicket2.Text = str.ToUpper
    End Sub

    ''' <summary>
    ''' Same filter as the first box.
    ''' </summary>
    Private Sub TextBoxReplaceTicket3_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBoxReplaceTicket3.TextChanged

        ' Limit Input for Capital Letters and Numbers
        Dim legalCharacters As String = "0123456789ABCDEFGHIJKLMNOPQRSTUVWXYZ"
        Dim str As String = TextBoxReplaceTicket3.Text

        For Each c As Char In str.ToUpper.ToCharArray
            If Not legalCharacters.Contains(c) Then
                str = str.Replace(c, "")
            End If
        Next

        TextBoxReplaceTicket3.Text = str.ToUpper

    End Sub

    Private Sub ButtonClear1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonClear1.Click
        ' An empty text passes the filter unchanged.
        TextBoxReplaceTicket1.Text = ""
    End Sub

    Private Sub ButtonClear2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonClear2.Click
        TextBoxReplaceTicket2.Text = ""
    End Sub

    Private Sub ButtonClear3_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonClear3.Click
        TextBoxReplaceTicket3.Text = ""
    End Sub

    ''' <summary>
    ''' Turns the regular tickets whose second barcodes are in the three boxes into disability
    ''' tickets, box 1 first, so the earlier time slots take the plate's disability allowance
    ''' first. As in 身障新, a special disability plate is reported, a plate whose allowance on
    ''' the space is used up today is refused, and the discount covers the stamped slots that the
    ''' allowance left reaches. Each replaced ticket is saved, written to the ticket file and
    ''' printed. An empty box is skipped; the boxes are cleared at the end.
    ''' </summary>
    Private Sub ButtonReplaceTicket_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonReplaceTicket.Click
        ' The button and the scanner are off during the loop, so neither a second click nor a scan
        ' can interleave. Both are restored after the boxes are cleared.
        ButtonReplaceTicket.Enabled = False
        BarcodeScanner.EnableScanner(False)

        For Each Barcode2 As String In New String() {TextBoxReplaceTicket1.Text, TextBoxReplaceTicket2.Text, TextBoxReplaceTicket3.Text}
            ' Boxes are handled in order 1, 2, 3, and each failure shows its barcode and moves on
            ' to the next box.
            If Barcode2 = "" Then Continue For

            Dim Ticket As GT_DataSet.GT_TicketRow = GT.GetTicketByB2(Barcode2)
            If Ticket Is Nothing Then
                MsgBox("查無此單!" & System.Environment.NewLine & "單號:" & Barcode2)
                Continue For
            End If
            If Ticket.RateType = GT_RateRule_RateType.Disability Then
                MsgBox("此單已是身障單!" & System.Environment.NewLine & "單號:" & Barcode2)
                Continue For
            End If

            If GT.CheckDisabilityCarPlateSpecial(Ticket.CarPlateNo) Then
                MsgBox("此車牌為身障專用車牌！")
            End If
            ' Worked case: allowance 6 and used 2 give 4 slots for the discount. If used reaches
            ' 6, the replacement is refused.
            Dim UsedSlot As Integer = GT.GetTicketDisabilitySlot(Ticket.SectionID, Ticket.ParkingSpaceNo, Ticket.CarPlateNo, Ticket.Barcode2)
            Dim AllowedSlot As Integer = GT.GetSectionDisabilitySlot(Ticket.SectionID, Ticket.ParkingSpaceNo)
            If UsedSlot >= AllowedSlot Then
                MsgBox("此車牌此路段車格今天已優惠過，不可替換！" & System.Environment.NewLine & "單號:" & Barcode2)
                Continue For
            End If

            ' The last stamped slot's time slot is found before the rate type changes, from the
            ' rules the ticket was issued on.
            Dim TimeSlot As Integer = GT.FindNextTimeSlot(Ticket) - 1
            Ticket.RateType = GT_RateRule_RateType.Disability
            Ticket.DiscountAmount = GT.CalculateDisabilityDiscount(Ticket.ParkingDate.ToString("yyyyMMdd"), CInt(Math.Floor(Ticket.ParkingDate.TimeOfDay.TotalMinutes)), GT.GetBlockID(Ticket.RegionID, Ticket.SectionID, Ticket.ParkingSpaceNo), TimeSlot, AllowedSlot - UsedSlot, Ticket.SectionID, Ticket.ParkingSpaceNo)
            ' As with a stamp, the upload mark is cleared so the changed ticket no longer counts
            ' as uploaded.
            Ticket.SetWebserviceUploadedNull()
            Try
                GT.UpdateDB()
                GT.WriteTicketToFile(Ticket)
            Catch ex As Exception
                MsgBox("錯誤發生，詳細請開" & Device.ErrorLog(GT.JoinTicketFieldData(Ticket), ex))
            End Try
            ' The ticket is printed even when saving threw, because PrintTicket is outside the
            ' Try.
            GT.PrintTicket(Ticket)
        Next

        TextBoxReplaceTicket1.Text = ""
        TextBoxReplaceTicket2.Text = ""
        TextBoxReplaceTicket3.Text = ""
        ButtonReplaceTicket.Enabled = True
        BarcodeScanner.EnableScanner(True)
    End Sub

#End Region

#Region "Control Events"

    ''' <summary>
    ''' Car type index 1 sets make index 3 and color index 6, unless MotorClick or MotorClick_Luye
    ''' is set. Index 2 sets make 0 and color 4. Any other index leaves both unchanged.
    ''' </summary>
    Private Sub ComboBoxCarType_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxCarType.SelectedIndexChanged
        Select Case ComboBoxCarType.SelectedIndex
            Case 1
                If Not MotorClick Then
                    If Not MotorClick_Luye Then
                        ComboBoxCarMake.SelectedIndex = 3
                        ComboBoxCarColor.SelectedIndex = 6
                    End If
                End If
            Case 2
                ComboBoxCarMake.SelectedIndex = 0
                ComboBoxCarColor.SelectedIndex = 4
        End Select
    End Sub

    ''' <summary>
    ''' Each click flips AdditionalButtons, and SetButtonStrip then lays out the strip for the new
    ''' state.
    ''' </summary>
    Private Sub ButtonAdditionalButtons_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonAdditionalButtons.Click
        AdditionalButtons = Not AdditionalButtons
        SetButtonStrip()
    End Sub

#End Region

End Class
