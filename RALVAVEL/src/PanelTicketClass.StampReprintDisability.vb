' Handles the ticket panel's button and scanner actions: renewing (stamping) a ticket, reprinting
' it, issuing a disability ticket, and sending scanned barcodes to the selected tab. Each button
' handler reads the district and section from the section combo box, whose value holds both joined
' by "|", then reads the space and plate text boxes. It looks up or builds the ticket through GT.
' While a handler runs, its button and the barcode scanner are disabled, and every exit path after
' that point turns both back on. The disability flow reads and resets shared fields (FreeCarYN,
' FreeCar_Journalist_YN, DisabilityUsedSlot) and sets the shared GT_DataAccessClass.ROAD_RATE_ID
' before creating the ticket.
Imports OpenNETCF.Desktop.Communication
Imports System.Threading
Imports System.IO.Ports
Imports System.Net.Sockets
Imports System.Math
Imports System.Threading.ThreadPool
Imports System.Text.RegularExpressions
Partial Public Class PanelTicketClass
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Renews the ticket found for the current section, space and plate, unless StampTicketLock
    ''' forces renewals to go through a barcode scan instead.
    ''' </summary>
    Private Sub ButtonStampTicket_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonStampTicket.Click
        ' Disabling the button and the scanner stops a second click or scan from starting another
        ' renewal while this one is running.
        ButtonStampTicket.Enabled = False
        BarcodeScanner.EnableScanner(False)
        ' SelectedValue has the form "DistID|SectID", so index 0 of the split is the district and
        ' index 1 is the section. A value with no "|" would make index 1 throw.
        Dim SelectedStr As String = ComboBoxParkSections.SelectedValue.ToString()
        Dim DistIDStr As String = SelectedStr.Split("|")(0)
        Dim SectIDStr As String = ComboBoxParkSections.SelectedValue.ToString().Split("|")(1)
        Dim SpaceStr As String = TextBoxParkSpace.Text
        Dim CarPlateStr As String = TextBoxCarPlate.Text
        Dim FoundTicket As GT_DataSet.GT_TicketRow

        ' The lookup runs before the lock is checked, so it happens even when the lock branch
        ' discards its result.
        FoundTicket = GT.GetTicketByPlate(DistIDStr, SectIDStr, SpaceStr, CarPlateStr)
        If StampTicketLock = True Then
            MsgBox("請使用條碼續單！")
            ButtonStampTicket.Enabled = True
            BarcodeScanner.EnableScanner(True)
        Else
            If FoundTicket Is Nothing Then
                MsgBox("該車號未有於此車格的開單紀錄!")
            Else
                ' Barcode2 from the found row is passed to the same TicketStampProcess that a
                ' scanned 16-character barcode reaches on the renewal tab, so both paths renew the
                ' same way.
                TicketStampProcess(FoundTicket.Barcode2)
            End If

            ' Both branches of the unlocked path end here, so the controls come back on whether a
            ' ticket was found or not.
            ButtonStampTicket.Enabled = True
            BarcodeScanner.EnableScanner(True)
        End If
    End Sub

    ''' <summary>
    ''' Reprints the ticket already recorded for the selected section, space and plate. The lookup
    ''' is the same as in the renewal handler, but no lock is checked.
    ''' </summary>
    Private Sub ButtonReprint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonReprint.Click
        ButtonReprint.Enabled = False
        BarcodeScanner.EnableScanner(False)
        Dim SelectedStr As String = ComboBoxParkSections.SelectedValue.ToString()
        Dim DistIDStr As String = SelectedStr.Split("|")(0)
        Dim SectIDStr As String = ComboBoxParkSections.SelectedValue.ToString().Split("|")(1)
        Dim SpaceStr As String = TextBoxParkSpace.Text
        Dim CarPlateStr As String = TextBoxCarPlate.Text
        Dim FoundTicket As GT_DataSet.GT_TicketRow

        ' A Nothing result means no ticket has been issued for this plate in this space, so
        ' nothing is printed.
        FoundTicket = GT.GetTicketByPlate(DistIDStr, SectIDStr, SpaceStr, CarPlateStr)

        If FoundTicket Is Nothing Then
            MsgBox("該車號未有於此車格的開單紀錄!")
        Else
            GT.PrintTicket(FoundTicket)
        End If

        ButtonReprint.Enabled = True
        BarcodeScanner.EnableScanner(True)
    End Sub

    ''' <summary>
    ''' Issues a disability ticket after a chain of checks. The order is: cancelled plate, stolen
    ''' car, section, monthly plate, motorcycle charged today, block, rate period, unloading space,
    ''' plate format, existing ticket, and the daily disability allowance. Each failing check shows
    ''' a message, turns the controls back on and exits. The tax-bureau, stolen-car,
    ''' disability-plate and disability-space checks only show a message and do not stop the flow.
    ''' </summary>
    Private Sub ButtonDisability_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonDisability.Click
        Dim BlockID As String
        Dim IsMonthlyPlate, IsDisabilityPlate As Boolean
        Dim CheckTaxBureauResult, CancelType, ZipCode, CheckCancelCarStr As String
        ' A non-empty result is only shown to the user; the ticket flow carries on either way.
        CheckTaxBureauResult = GT.CheckTaxBureau(TextBoxCarPlate.Text.Trim)
        If Not String.IsNullOrEmpty(CheckTaxBureauResult) Then
            MsgBox(CheckTaxBureauResult)
        End If

        CheckCancelCarStr = ""
        CancelType = ""
        ZipCode = ""
        ' These shared fields are reset before any check so that values left over from an earlier
        ' ticket cannot affect this one. They are reset again after a ticket is created.
        FreeCarYN = False
        FreeCar_Journalist_YN = False
        DisabilityUsedSlot = -1

        ' CheckCancelCar returns "Type$ZipCode". Index 0 is the cancel type and the zip code is
        ' read only when a second part exists, so a result with no "$" leaves ZipCode empty.
        CheckCancelCarStr = CheckCancelCar(TextBoxCarPlate.Text)
        Dim CheckArr() As String = CheckCancelCarStr.Split("$")
        CancelType = CheckArr(0)
        If CheckArr.Length > 1 Then ZipCode = CheckArr(1)
        ' This exit comes before the button and scanner are disabled, so nothing needs to be
        ' turned back on.
        If CancelType = "T" Then
            MsgBox("此車號為註銷牌照車輛，不開單請回報主管！" & Environment.NewLine _
                   & "車號：" & TextBoxCarPlate.Text & Environment.NewLine _
                   & "郵遞區號：" & ZipCode)
            Exit Sub
        End If
        '查竊盜警政單位該車號是否為失竊車輛, true 表示失竊車輛
        IsLost = CheckTheft(TextBoxCarPlate.Text.Trim)
        If IsLost = True Then
            MsgBox(TextBoxCarPlate.Text.Trim & " 為失竊車!請通報110，提供姓名、所屬停管場、電話、發現失竊車輛之時間、地點、格號、車號、顏色、廠牌。")
        End If

        ' From here on, every early exit has to turn the button and the scanner back on.
        ButtonDisability.Enabled = False
        BarcodeScanner.EnableScanner(False)

        Dim SelectedStr As String = ComboBoxParkSections.SelectedValue.ToString()
        Dim SectIDStr As String = SelectedStr.Split("|")(1)
        Dim DistIDStr As String = SelectedStr.Split("|")(0)
        Dim SpaceStr As String = TextBoxParkSpace.Text
        ' GetBlockID returns "0" when the space is unknown. That value is only checked further
        ' down, after the section, monthly and motorcycle checks.
        BlockID = GT.GetBlockID(DistIDStr, SectIDStr, TextBoxParkSpace.Text)
        Dim CarPlateStr As String = TextBoxCarPlate.Text.Trim
        Dim FoundTicket As GT_DataSet.GT_TicketRow
        ' A monthly plate stops the flow further down. Because of that, the IsMonthlyPlate value
        ' later passed to CreateNewTicket is always False.
        IsMonthlyPlate = GT.CheckMonthlyPlate(TextBoxCarPlate.Text, SectIDStr)
        IsDisabilityPlate = False
        IsDisabilityPlate = GT.CheckDisabilityCarPlateSpecial(CarPlateStr)

        ' Any positive count from Check_Luye_Section blocks disability tickets for this section.
        If GT.Check_Luye_Section(SectIDStr) > 0 Then
            MsgBox("鹿野高台路段不可開立身障單！")
            ButtonDisability.Enabled = True
            BarcodeScanner.EnableScanner(True)
            Return
        End If

        If IsDisabilityPlate = True Then
            MsgBox("此車牌為身障專用車牌！")
        End If
        If GT.GetDisabilityParkingSpace(SectIDStr, SpaceStr) = True Then
            MsgBox("此車格為身障專用車格！")
        End If

        If IsMonthlyPlate = True Then
            MsgBox(TextBoxCarPlate.Text & ", 此車號為月租車，不需開單!!")
            ButtonDisability.Enabled = True
            BarcodeScanner.EnableScanner(True)
            Return
        End If

        '如果是機車，當日相同車號不開單
        Dim TargetDate As String
        Dim MotorDistID As String
        Dim CarNo As String
        Dim CheckMotorChargeResult As Boolean

        ' For motorcycles, the same plate is charged once per day per district. TargetDate is
        ' today's date as yyyyMMdd, and the district is taken again from the combo value.
        If MotorClick = True Then
            TargetDate = Now.Date.ToString("yyyyMMdd")
            MotorDistID = ComboBoxParkSections.SelectedValue.ToString().Split("|")(0)
            CarNo = TextBoxCarPlate.Text
            CheckMotorChargeResult = False
            CheckMotorChargeResult = GT.CheckMotorCharge(TargetDate, MotorDistID, CarNo)
            If CheckMotorChargeResult = True Then
                MsgBox("同一機車收費區域，當日收費1次。")
                ButtonDisability.Enabled = True
                BarcodeScanner.EnableScanner(True)
                Return
            End If
        End If

        If BlockID = "0" Then
            MsgBox("此車位不存在!")
            ButtonDisability.Enabled = True
            BarcodeScanner.EnableScanner(True)
            Return
        End If

        '''''''''''''''''''''''''''''''查詢新費率規則
        Dim NewRateRules() As GT_DataSet.GT_RateRow
        ' An empty rule set means the space is not charged at this moment, so no ticket is issued.
        NewRateRules = GT.GetRateRules(Now, BlockID, False, False, 0, SectIDStr, SpaceStr)
        If NewRateRules.Count = 0 Then
            MsgBox("該車格現在為非收費時段!")
            ButtonDisability.Enabled = True
            BarcodeScanner.EnableScanner(True)
            Return
        End If
        Dim EndTimeUsingNow As Integer

        ' EndTime is compared with the minutes elapsed since midnight. For example, with EndTime
        ' 1080, a time of 17:50 (1070 minutes) and StopNewTicketTime 15, only 10 minutes remain,
        ' so the next period has to be checked.
        If NewRateRules(0).EndTime - Math.Floor(Now.TimeOfDay.TotalMinutes) < StopNewTicketTime Then
            ' The next period is looked up from the minute after the current rule ends (1081 in
            ' the example above). If that period has no rule, a ticket this close to the end is
            ' refused.
            EndTimeUsingNow = NewRateRules(0).EndTime + 1
            ''判斷下一時段是否須收費 (假日,月份，禁續單)
            Dim NextRateRulesUsingNow As GT_DataSet.GT_RateRow()
            NextRateRulesUsingNow = GT.GetRateRules(Now.ToString("yyyyMMdd"), EndTimeUsingNow, BlockID, False, False, 0, SectIDStr, SpaceStr, False, 0, False, 0)
            If NextRateRulesUsingNow.Count = 0 Then
                MsgBox(String.Format("該車格已於結束時間{0}分鐘內，禁止開單!", StopNewTicketTime))
                ButtonDisability.Enabled = True
                BarcodeScanner.EnableScanner(True)
                Return
            End If
        End If

        '判斷不可開單卸貨車格
        If NewRateRules(0).RateTypeID = 3 Then 'Type = 3 卸貨車格
            MsgBox("該車格現在為卸貨車格，不得開身障單!")
            ButtonDisability.Enabled = True
            BarcodeScanner.EnableScanner(True)
            Return
        End If
        '檢查車牌格式
        If Not TextBoxCarPlate.Text.Contains("-") Or TextBoxCarPlate.Text.Length < 3 Then
            MsgBox("車牌格式不正確!")
            ButtonDisability.Enabled = True
            BarcodeScanner.EnableScanner(True)
            Return
        ElseIf TextBoxCarPlate.Text.Split("-")(0).Length = 0 Or TextBoxCarPlate.Text.Split("-")(1).Length = 0 Then
            MsgBox("車牌格式不正確!")
            ButtonDisability.Enabled = True
            BarcodeScanner.EnableScanner(True)
            Return
        Else
            ' The character-position checks below apply only to motorcycles. Cars are validated
            ' afterwards by GT.ChkCarNo_AllCarType.
            If MotorClick = True Then
                If TextBoxCarPlate.Text.Contains("軍") Then
                    '檢查車號,第1-2碼為英文,第3~7碼為數字,不得重覆破折號 
                    If TextBoxCarPlate.Text.Length < 4 Then
                        MsgBox("車牌格式不正確!")
                        ButtonDisability.Enabled = True
                        BarcodeScanner.EnableScanner(True)
                        Exit Sub
                    End If
                    ' For plates containing "軍", everything from index 2 onward must be numeric
                    ' and 1 to 6 characters long. The first character must not be "-", and no "-"
                    ' may appear from index 2 to the second-to-last character.
                    If Not IsNumeric(TextBoxCarPlate.Text.Substring(2, TextBoxCarPlate.Text.Length - 2)) Then
                        MsgBox("車牌格式不正確!")
                        ButtonDisability.Enabled = True
                        BarcodeScanner.EnableScanner(True)
                        Exit Sub
                    End If
                    If TextBoxCarPlate.Text.Substring(2, TextBoxCarPlate.Text.Length - 2).Length < 1 Or TextBoxCarPlate.Text.Substring(2, TextBoxCarPlate.Text.Length - 2).Length > 6 Then
                        MsgBox("車牌格式不正確!")
                        ButtonDisability.Enabled = True
                        BarcodeScanner.EnableScanner(True)
                        Exit Sub
                    End If
                    If TextBoxCarPlate.Text.Substring(0, 1) = "-" Then
                        MsgBox("車牌格式不正確!")
                        ButtonDisability.Enabled = True
                        BarcodeScanner.EnableScanner(True)
                        Exit Sub
                    End If
                    For j As Integer = 2 To TextBoxCarPlate.Text.Length - 2
                        If TextBoxCarPlate.Text.Substring(j, 1) = "-" Then
                            MsgBox("車牌格式不正確!")
                            ButtonDisability.Enabled = True
                            BarcodeScanner.EnableScanner(True)
                            Exit Sub

                        End If
                    Next

                End If

                Dim LetterPattern As String
                Dim LetterRegex As Regex
                Dim FirstCharMatches, SecondCharMatches, ThirdCharMatches As MatchCollection
                Dim LeadCharMatches, FifthCharMatches, CharMatches As MatchCollection
                Dim CharIndex As Integer
                ' The pattern matches a single ASCII letter, so each one-character Substring
                ' counts as a letter when Matches returns at least one match. Indexes 0 to 2 exist
                ' because the plate was already required to have 3 or more characters.
                LetterPattern = "^[A-Za-z]+$"
                LetterRegex = New Regex(LetterPattern, RegexOptions.IgnoreCase)
                FirstCharMatches = LetterRegex.Matches(TextBoxCarPlate.Text.Substring(0, 1))
                SecondCharMatches = LetterRegex.Matches(TextBoxCarPlate.Text.Substring(1, 1))
                ThirdCharMatches = LetterRegex.Matches(TextBoxCarPlate.Text.Substring(2, 1))
                ' A 7-character non-military plate is checked as two 3-character groups around
                ' index 3: indexes 0 to 2 and indexes 4 to 6.
                If TextBoxCarPlate.Text.Length = 7 And Not TextBoxCarPlate.Text.Contains("軍") Then
                    LeadCharMatches = LetterRegex.Matches(TextBoxCarPlate.Text.Substring(0, 1))
                    FifthCharMatches = LetterRegex.Matches(TextBoxCarPlate.Text.Substring(4, 1))
                    For CharIndex = 0 To 2
                        CharMatches = LetterRegex.Matches(TextBoxCarPlate.Text.Substring(CharIndex, 1))
                        ' The first character decides the rule for the whole group. If it is a
                        ' letter, the group may not contain "1" or "0"; otherwise it may not
                        ' contain uppercase "I" or "O". For example, "A10-..." is rejected because
                        ' index 1 is "1".
                        If LeadCharMatches.Count > 0 Then
                            If TextBoxCarPlate.Text.Substring(CharIndex, 1) = "1" Or TextBoxCarPlate.Text.Substring(CharIndex, 1) = "0" Then
                                MsgBox("車牌格式不正確!")
                                ButtonDisability.Enabled = True
                                BarcodeScanner.EnableScanner(True)
                                Exit Sub
                            End If
                        Else
                            If TextBoxCarPlate.Text.Substring(CharIndex, 1) = "I" Or TextBoxCarPlate.Text.Substring(CharIndex, 1) = "O" Then
                                MsgBox("車牌格式不正確!")
                                ButtonDisability.Enabled = True
                                BarcodeScanner.EnableScanner(True)
                                Exit Sub
                            End If
                        End If
                        If TextBoxCarPlate.Text.Substring(CharIndex, 1) = "-" Then
                            MsgBox("車牌格式不正確!")
                            ButtonDisability.Enabled = True
                            BarcodeScanner.EnableScanner(True)
                            Exit Sub
                        End If
                    Next
                    ' The second group (indexes 4 to 6) follows the same rule, decided by whether
                    ' index 4 is a letter.
                    For CharIndex = 4 To 6
                        CharMatches = LetterRegex.Matches(TextBoxCarPlate.Text.Substring(CharIndex, 1))
                        If FifthCharMatches.Count > 0 Then
                            If TextBoxCarPlate.Text.Substring(CharIndex, 1) = "1" Or TextBoxCarPlate.Text.Substring(CharIndex, 1) = "0" Then
                                MsgBox("車牌格式不正確!")
                                ButtonDisability.Enabled = True
                                BarcodeScanner.EnableScanner(True)
                                Exit Sub
                            End If
                        Else
                            If TextBoxCarPlate.Text.Substring(CharIndex, 1) = "I" Or TextBoxCarPlate.Text.Substring(CharIndex, 1) = "O" Then
                                MsgBox("車牌格式不正確!")
                                ButtonDisability.Enabled = True
                                BarcodeScanner.EnableScanner(True)
                                Exit Sub
                            End If
                        End If
                        If TextBoxCarPlate.Text.Substring(CharIndex, 1) = "-" Then
                            MsgBox("車牌格式不正確!")
                            ButtonDisability.Enabled = True
                            BarcodeScanner.EnableScanner(True)
                            Exit Sub
                        End If
                    Next
                ElseIf TextBoxCarPlate.Text.Length = 8 And Not TextBoxCarPlate.Text.Contains("軍") Then
                    ' An 8-character non-military plate needs letters at indexes 0 to 2 and
                    ' numeric characters at indexes 4 to 7, with no dash in either group. For
                    ' example, "ABC-1234" passes.
                    For CharIndex = 0 To 2
                        CharMatches = LetterRegex.Matches(TextBoxCarPlate.Text.Substring(CharIndex, 1))
                        If CharMatches.Count = 0 Or Not IsNumeric(TextBoxCarPlate.Text.Substring(4, 4)) Then
                            MsgBox("車牌格式不正確!")
                            ButtonDisability.Enabled = True
                            BarcodeScanner.EnableScanner(True)
                            Exit Sub
                        End If
                        If TextBoxCarPlate.Text.Substring(CharIndex, 1) = "-" Then
                            MsgBox("車牌格式不正確!")
                            ButtonDisability.Enabled = True
                            BarcodeScanner.EnableScanner(True)
                            Exit Sub
                        End If
                    Next
                    For CharIndex = 4 To 7
                        If TextBoxCarPlate.Text.Substring(CharIndex, 1) = "-" Then
                            MsgBox("車牌格式不正確!")
                            ButtonDisability.Enabled = True
                            BarcodeScanner.EnableScanner(True)
                            Exit Sub
                        End If
                    Next
                ElseIf Not TextBoxCarPlate.Text.Length = 7 And Not TextBoxCarPlate.Text.Length = 8 And Not TextBoxCarPlate.Text.Contains("軍") Then
                    ' Any other length is rejected unless the plate contains "軍". Military plates
                    ' were already checked above and skip the length rules.
                    MsgBox("車牌格式不正確!")
                    ButtonDisability.Enabled = True
                    BarcodeScanner.EnableScanner(True)
                    Exit Sub
                End If
            End If


        End If
        If MotorClick = False Then
            ' The check for cars depends on the selected car type, which is passed to
            ' GT.ChkCarNo_AllCarType as a string.
            If GT.ChkCarNo_AllCarType(TextBoxCarPlate.Text, CStr(ComboBoxCarType.SelectedValue)) = False Then
                MsgBox("車牌格式不正確!")
                ButtonDisability.Enabled = True
                BarcodeScanner.EnableScanner(True)
                Exit Sub
            End If
        End If

        '檢查新增單是否已到續單時間
        FoundTicket = GT.GetTicketByPlate(DistIDStr, SectIDStr, TextBoxParkSpace.Text, TextBoxCarPlate.Text)

        ' An existing ticket blocks a new one until its next slot opens. FindNextTicketSlot
        ' returning 0 means no slot is left today.
        If Not FoundTicket Is Nothing Then
            Dim fromSlot As Integer = GT.FindNextTicketSlot(FoundTicket)
            If fromSlot = 0 Then
                MsgBox("此車牌號碼已有開單紀錄，今日已無可續單之時段!")
                ButtonDisability.Enabled = True
                BarcodeScanner.EnableScanner(True)
                Return
            End If
            ' The row is indexed by slot number, and the value is compared with the current minute
            ' of the day. If the slot starts later, that start time is shown through
            ' GT_DataAccessClass.Time.
            If FoundTicket(fromSlot) > Floor(Now.TimeOfDay.TotalMinutes) Then
                MsgBox("此車牌號碼已有開單紀錄，並尚未到可續單之時間!下一段開始時間" & GT_DataAccessClass.Time(FoundTicket(fromSlot)))
                ButtonDisability.Enabled = True
                BarcodeScanner.EnableScanner(True)
                Return
            End If
        End If

        '檢查此停車格當天是否已優惠過
        If DisabilityUsedSlot < 0 Then
            ' DisabilityUsedSlot is always -1 at this point because of the reset at the start, so
            ' it is always looked up here.
            DisabilityUsedSlot = GT.GetTicketDisabilitySlot(SectIDStr, SpaceStr, TextBoxCarPlate.Text, "")
        End If
        ' A used slot count at or above the section's disability slot count means this plate has
        ' already used its disability discount in this space today.
        If DisabilityUsedSlot >= GT.GetSectionDisabilitySlot(SectIDStr, SpaceStr) Then
            MsgBox("此車牌此路段車格今天已優惠過，請開新單！")
            ButtonDisability.Enabled = True
            BarcodeScanner.EnableScanner(True)
            Return
        End If

        '身障開單新增機車屬性
        GT_DataAccessClass.ROAD_RATE_ID = CStr(NewRateRules(0).RateTypeID)
        ' The rate type from the current rule is stored in the shared ROAD_RATE_ID, but
        ' motorcycles always get "1". CreateNewTicket runs after this, so the value has to be set
        ' first.
        If MotorClick = True Then
            GT_DataAccessClass.ROAD_RATE_ID = "1"
        End If

        Dim NewTicketRow As GT_DataSet.GT_TicketRow
        ' The ticket is built with the flag True, the value 1 and GT.MaxTicketSlot, along with the
        ' plate and the make, color and type chosen in the combo boxes.
        NewTicketRow = GT.CreateNewTicket(Now, DistIDStr, SectIDStr, TextBoxParkSpace.Text, True, IsMonthlyPlate, 1, GT.MaxTicketSlot, TextBoxCarPlate.Text, CStr(ComboBoxCarMake.SelectedValue), CStr(ComboBoxCarColor.SelectedValue), CStr(ComboBoxCarType.SelectedValue))
        ' The row is saved on a thread-pool thread. The photo flow on the next line runs at the
        ' same time on the UI thread, without waiting for the save to finish.
        System.Threading.ThreadPool.QueueUserWorkItem(AddressOf GT.SaveTicket, NewTicketRow)
        NewTicketPhotoShootingFlow(NewTicketRow)
        ButtonDisability.Enabled = True
        BarcodeScanner.EnableScanner(True)
        ' The shared fields are cleared again so that the next ticket starts from their default
        ' values.
        FreeCarYN = False
        DisabilityUsedSlot = -1
        FreeCar_Journalist_YN = False

    End Sub

    ''' <summary>
    ''' Sends each scan to the action for the selected tab, using the barcode length to decide what
    ''' it is. Tab 0 ignores scans.
    ''' </summary>
    Private Sub BarcodeScanner_OnGetBarcodeEvent(ByVal sender As Object, ByVal e As GetBarcodeEventArgs) Handles BarcodeScanner.OnGetBarcodeEvent
        Select Case TabControlTicket.SelectedIndex
            Case 0 '開單

            Case 1 '續單
                ' Only a 16-character barcode is treated as a ticket barcode for renewal. Other
                ' lengths are ignored.
                If e.BarcodeLength = 16 Then
                    TicketStampProcess(e.BarcodeTrim)
                End If
            Case 2 '補單
                If e.BarcodeLength = 16 Then
                    ' Scans fill the three replacement boxes in order. Once all three hold a
                    ' value, further scans are ignored.
                    If TextBoxReplaceTicket1.Text = "" Then
                        TextBoxReplaceTicket1.Text = e.BarcodeTrim
                    ElseIf TextBoxReplaceTicket2.Text = "" Then
                        TextBoxReplaceTicket2.Text = e.BarcodeTrim
                    ElseIf TextBoxReplaceTicket3.Text = "" Then
                        TextBoxReplaceTicket3.Text = e.BarcodeTrim
                    End If
                End If
            Case 3 '補登
                If e.BarcodeLength = 16 Then
                    txtbxAuditTickNo.Text = e.BarcodeTrim
                ElseIf e.BarcodeLength = 15 Then
                    txtbxAudit3rdBCD.Text = e.BarcodeTrim
                    ' The car number is everything from index 4 onward (11 characters for a
                    ' 15-character barcode), with every "+" removed.
                    txtbxCarNo.Text = e.BarcodeTrim.Substring(4).Replace("+", String.Empty)
                End If
        End Select
    End Sub


End Class
