' Handles the new-ticket button by checking the entered plate and the selected section and space
' against many GT lookups, in a fixed order. The checks cover the tax bureau, warning and official
' or journalist cars, cancelled and stolen plates, disability plates and spaces, Luye sections,
' the motorcycle daily charge, monthly permits, rate periods, plate format and existing tickets.
' Any blocking branch shows a message box, re-enables the button and scanner, and exits. If
' nothing blocks, a ticket is created, printed and passed to the photo flow. FreeCarYN,
' FreeCar_Journalist_YN, DisabilityUsedSlot and IsLost are members of the control that are set
' during this flow.
Imports OpenNETCF.WindowsCE.Hardware.BarcodeScanner
Imports System.Linq
Imports System.Text.RegularExpressions
Partial Public Class PanelTicketClass
    Inherits System.Windows.Forms.UserControl

    Private Sub ButtonNewTicket_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonNewTicket.Click
        Dim IsSpecialDisabilityPlate As Boolean = False
        ' The tax bureau result is only informational: a non-empty string is shown and the flow
        ' continues either way.
        Dim CheckTaxBureauResult As String = GT.CheckTaxBureau(TextBoxCarPlate.Text.Trim())

        If Not String.IsNullOrEmpty(CheckTaxBureauResult) Then MsgBox(CheckTaxBureauResult)

        Dim CancelType As String = ""
        Dim CancelContent() As String
        Dim MsgString As String = ""
        Dim CancelCarInfo As String = ""
        ' These flags are reset on every press. A DisabilityUsedSlot of -1 means not yet queried,
        ' so the GetTicketDisabilitySlot lookups below run at most once per press.
        Me.FreeCarYN = False
        Me.FreeCar_Journalist_YN = False
        Me.DisabilityUsedSlot = -1
        Dim CarPlate As String
        Dim isDisability As Boolean
        Dim DisabilityType As String = ""
        Dim DisablilityEndDate As String = ""
        Dim CancelDisablilityYN As String = ""
        Dim DisabilityCancelEndDate As String = ""
        Dim ismonth As Boolean
        Dim blockid As String
        Dim SectionID As String
        ' Holds the rate rules in force now; only the first row is read, for its EndTime and
        ' RateTypeID.
        Dim rulerow() As GT_DataSet.GT_RateRow

        ' An exact match of the raw text box contents against one hard-coded plate shows an alert
        ' and ends the press before any other check runs.
        If TextBoxCarPlate.Text = "3528-VG" Then
            MsgBox("請確認車號是否為3528-VG銀色LEXUS並請立即通報王大明處長0900-123456")
            Exit Sub
        End If

        ' A warning-list plate only raises an alert; ticketing still proceeds.
        If GT.CheckWarnsPlate(TextBoxCarPlate.Text) Then
            MsgBox(TextBoxCarPlate.Text & ",此為警示車輛請回報主管!")
        End If

        '縣府公務車及記者車
        Dim SectionIDString() As String
        ' SelectedValue holds "RegionID|SectionID". Index 1 is the section and index 0 is the
        ' region. A value without '|' throws here.
        SectionIDString = ComboBoxParkSections.SelectedValue.ToString.Split("|")
        SectionID = SectionIDString(1)

        ' An official car is marked free only while today's used free slots for this section and
        ' plate are below GetFreeCarSlot. The message divides the slot count by 2 to show hours,
        ' so with a limit of 4 slots it reports 2 hours.
        If GT.CheckFreeCar(SectionID, TextBoxParkSpace.Text, TextBoxCarPlate.Text) Then
            MsgBox(TextBoxCarPlate.Text & "，此車號為縣府公務車！")
            Me.FreeCarYN = True

            ' This re-split yields the same section as the one taken just above.
            SectionIDString = ComboBoxParkSections.SelectedValue.ToString.Split("|")
            SectionID = SectionIDString(1)

            If GT.GetTicketFreeCarSlot(SectionID, TextBoxCarPlate.Text, "") >= GT.GetFreeCarSlot Then
                MsgBox(String.Format("此車牌今日優惠已超過{0}小時，將印出一般收費單！", GT.GetFreeCarSlot / 2))
                Me.FreeCarYN = False
            End If
        Else
            ' The journalist check runs only for cars that are not official. The vehicle class is
            ' "M" when CheckMotorYN accepts the selected car type and "C" otherwise, and the same
            ' slot-limit revocation follows.
            If GT.CheckFreeCar_Journalist(TextBoxCarPlate.Text, IIf(GT.CheckMotorYN(ComboBoxCarType.SelectedValue.ToString), "M", "C")) Then
                MsgBox(TextBoxCarPlate.Text & "，此車號為記者車！")
                Me.FreeCar_Journalist_YN = True
                SectionIDString = ComboBoxParkSections.SelectedValue.ToString.Split("|")
                SectionID = SectionIDString(1)
                If GT.GetTicketFreeCar_Journalist_Slot(SectionID, TextBoxCarPlate.Text, "") >= GT.GetFreeCar_Journalist_Slot Then
                    MsgBox(String.Format("此車牌今日優惠已超過{0}小時，將印出一般收費單！", GT.GetFreeCar_Journalist_Slot / 2))
                    Me.FreeCar_Journalist_YN = False
                End If
            End If
        End If
        ' CheckCancelCar returns a "$"-separated string: part 0 is the cancel type and the
        ' optional part 1 is the message text. A result without "$" leaves MsgString empty.
        CancelCarInfo = CheckCancelCar(TextBoxCarPlate.Text)
        CancelContent = CancelCarInfo.Split("$")
        CancelType = CancelContent(0)
        If CancelContent.Length > 1 Then
            MsgString = CancelContent(1)
        End If

        ' Type "T" marks a cancelled plate. Its second part is shown as the postal code and no
        ' ticket is issued.
        If CancelType = "T" Then
            MsgBox("此車號為註銷牌照車輛，不開單請回報主管！" & System.Environment.NewLine & _
                "車號：" & TextBoxCarPlate.Text & System.Environment.NewLine & _
                "郵遞區號：" & CancelContent(1))
            ButtonNewTicket.Enabled = True
            EnableScanner(True)
            Exit Sub
        End If

        ' Unlike the other checks, a stolen car does not exit. The button and scanner are
        ' disabled, the remaining checks and ticket creation still run, and whichever branch ends
        ' the press later sets them again.
        Me.IsLost = CheckTheft(TextBoxCarPlate.Text.Trim())
        If IsLost = True Then
            MsgBox(TextBoxCarPlate.Text.Trim & " 為失竊車!請通報110，提供姓名、所屬停管場、電話、發現失竊車輛之時間、地點、格號、車號、顏色、廠牌。")
            ButtonNewTicket.Enabled = False
            EnableScanner(False)
        End If

        ' RegionID and SectionID1 come from this split and are used for every lookup from here on.
        Dim sectionStr() As String = ComboBoxParkSections.SelectedValue.ToString.Split("|")
        Dim RegionID As String = sectionStr(0)
        Dim SectionID1 As String = sectionStr(1)
        Dim PARKSPACEID As String = TextBoxParkSpace.Text
        ' The block ID feeds the rate lookup; the value "0" means the space does not exist and
        ' stops the flow further down.
        blockid = GT.GetBlockID(RegionID, SectionID1, TextBoxParkSpace.Text)
        CarPlate = TextBoxCarPlate.Text.Trim
        isDisability = GT.CheckDisabilityPlate(TextBoxCarPlate.Text)
        CancelDisablilityYN = ""
        DisabilityCancelEndDate = ""
        DisablilityEndDate = ""
        DisabilityType = ""
        IsSpecialDisabilityPlate = False
        ' A special disability plate is handed to ButtonDisability_Click only while today's used
        ' disability slots are below the section's allowance. With an allowance of 2 and 2 already
        ' used, it falls through to a general ticket instead.
        IsSpecialDisabilityPlate = GT.CheckDisabilityCarPlateSpecial(CarPlate)
        If IsSpecialDisabilityPlate Then
            ' The slot count is fetched only if still -1, so the disability-space check below
            ' reuses this value.
            If Me.DisabilityUsedSlot < 0 Then Me.DisabilityUsedSlot = GT.GetTicketDisabilitySlot(SectionID1, PARKSPACEID, TextBoxCarPlate.Text, "")

            If Me.DisabilityUsedSlot >= GT.GetSectionDisabilitySlot(SectionID1, PARKSPACEID) Then
                MsgBox("此身障專用車牌此路段車格今天已優惠過，轉開一般新單！")
            Else
                ButtonDisability_Click(sender, e)
                ButtonNewTicket.Enabled = True
                EnableScanner(True)
                Exit Sub
            End If
        End If
        '鹿野高台路段
        Dim BocCount As Integer = GT.Check_Luye_Section(SectionID1)
        If BocCount > 0 Then '是鹿野路段
            Dim LuyeVehicleType As String = ""
            LuyeVehicleType = GT.Get_Luye_Section_Car_Type(SectionID1)
            ' A positive citizen-offer count for this plate and the section's vehicle type means
            ' no ticket may be issued here.
            If GT.Check_Luye_CitizenOffer(CarPlate, LuyeVehicleType) > 0 Then  '台東縣民車輛，不開立停車單                    
                MsgBox(String.Format("此車號為台東縣民車輛，鹿野高台路段不可開單！{0}車號：{1}{0}路段車種：{2}", _
                                     System.Environment.NewLine, CarPlate, IIf(LuyeVehicleType = "M", "機車", "汽車")))
                ButtonNewTicket.Enabled = True
                EnableScanner(True)
                Exit Sub
            End If
            Dim ReturnVal As String = ""
            Dim BocCountNonLicense As Integer = 0
            Dim BocCountHasLicense As Integer = 0
            ' The service returns "nonLicense|hasLicense" counts. Fewer than two parts or a
            ' non-numeric value sets both to 0, so a failed call never blocks. For example, "0|1"
            ' is blocked as a county resident and "2|0" as already ticketed.
            ReturnVal = GT.Check_Luye_Info_WS(SectionID1, CarPlate, LuyeVehicleType)
            Dim arReturn() As String = ReturnVal.Split("|")
            Try
                If arReturn.Count >= 2 Then

                    BocCountNonLicense = Convert.ToInt32(arReturn(0))
                    BocCountHasLicense = Convert.ToInt32(arReturn(1))

                Else
                    BocCountNonLicense = 0
                    BocCountHasLicense = 0
                End If
            Catch ex As Exception
                BocCountNonLicense = 0
                BocCountHasLicense = 0
            End Try

            If BocCountHasLicense > 0 Then '不開立停車單
                MsgBox(String.Format("此車號為台東縣民車輛，鹿野高台路段不可開單！{0}{0}車號：{1}{0}路段車種：{2}", _
                                     System.Environment.NewLine, CarPlate, IIf(LuyeVehicleType = "M", "機車", "汽車")))
                ButtonNewTicket.Enabled = True
                EnableScanner(True)
                Exit Sub
            End If
            If BocCountNonLicense > 0 Then
                MsgBox(String.Format("此車號於鹿野高台路段已開立過停車單，不可開單！{0}{0}車號：{1}{0}路段車種：{2}", _
                                     System.Environment.NewLine, CarPlate, IIf(LuyeVehicleType = "M", "機車", "汽車")))
                ButtonNewTicket.Enabled = True
                EnableScanner(True)
                Exit Sub
            End If
        End If

        ' A disability-reserved space prompts only while the used disability slots are below the
        ' allowance; once the allowance is reached, no prompt appears and a general ticket
        ' follows. Yes exits so the disability ticket button can be used, No continues to a
        ' general ticket, and Cancel exits without a ticket.
        If GT.GetDisabilityParkingSpace(SectionID1, PARKSPACEID) = True Then
            If Me.DisabilityUsedSlot < 0 Then Me.DisabilityUsedSlot = GT.GetTicketDisabilitySlot(SectionID1, PARKSPACEID, TextBoxCarPlate.Text, "")

            Dim DisabilityAnswer As Microsoft.VisualBasic.MsgBoxResult
            If Me.DisabilityUsedSlot < GT.GetSectionDisabilitySlot(SectionID1, PARKSPACEID) Then
                Dim DisabilityMgs As New System.Text.StringBuilder
                DisabilityMgs.AppendFormat("此車格為身障專用車格，請確認是否為身障車及身障證是否有效。" & System.Environment.NewLine)
                DisabilityMgs.AppendFormat("[是]=身障車且身障證有效(不開立一般停車單)" & System.Environment.NewLine)
                DisabilityMgs.AppendFormat("[否]=身障車但身障證有問題(開立一般停車單)" & System.Environment.NewLine)
                DisabilityMgs.AppendFormat("[取消]=非身障車(不開單)" & System.Environment.NewLine)
                DisabilityAnswer = MsgBox(DisabilityMgs.ToString, MsgBoxStyle.YesNoCancel)
                Select Case DisabilityAnswer
                    Case MsgBoxResult.Yes
                        MsgBox("此車為身障車且身障證有效，不可開立一般停車單，請點選[身障新]功能鍵開立身障停車單！")
                        ButtonNewTicket.Enabled = True
                        EnableScanner(True)
                        Exit Sub
                    Case MsgBoxResult.No
                        MsgBox("此車為身障車但身障證有問題，將開立一般停車單！")
                    Case MsgBoxResult.Cancel
                        MsgBox("一般車輛於身障專用車格不可開立停車單！")
                        ButtonNewTicket.Enabled = True
                        EnableScanner(True)
                        Exit Sub
                End Select

            End If
        End If

        ' For motorcycles, one charge per region per day is enforced by querying with today's date
        ' as yyyyMMdd and the region part of the combo value.
        If MotorClick = True Then

            Dim Now_Date As String = Date.Now.Date.ToString("yyyyMMdd")
            ' Index 0 is the region part of the combo value, not SectionID1.
            Dim MotorRegionID As String = ComboBoxParkSections.SelectedValue.ToString.Split("|")(0)
            Dim MotorCarPlate As String = TextBoxCarPlate.Text
            If GT.CheckMotorCharge(Now_Date, MotorRegionID, MotorCarPlate) Then
                MsgBox("同一機車收費區域，當日收費1次。")
                ButtonNewTicket.Enabled = True
                EnableScanner(True)
                Exit Sub
            End If

        End If

        ' Any disability plate clears both free-car flags, so a disability plate never also gets
        ' the official or journalist discount.
        If isDisability = True Then
            DisabilityType = GT.CheckDisabilityEffDate(TextBoxCarPlate.Text)  '只要是身障車牌就會進來
            Me.FreeCarYN = False  '不開單者，則回復不優惠
            Me.FreeCar_Journalist_YN = False
        End If

        ' Type "1" is the only type for which the disability end date is fetched.
        If DisabilityType = "1" Then
            DisablilityEndDate = GT.GetDisabilityDate(TextBoxCarPlate.Text)
        End If
        If isDisability = True Then
            ' When the disability schema check fails, a warning is shown and the cancellation
            ' check is skipped, not the ticket. With no cancel date on record,
            ' DisabilityCancelEndDate becomes "1".
            If GT.CheckGT_DisabilitySchema Then
                CancelDisablilityYN = GT.GetDisabilityDate_CancelDate(TextBoxCarPlate.Text)
                If CancelDisablilityYN <> "" Then
                    DisabilityCancelEndDate = GT.CheckDisabilityCancelDate(TextBoxCarPlate.Text)
                Else
                    DisabilityCancelEndDate = "1"
                End If
            Else
                MsgBox("判斷是否已註銷身障資格錯誤，請更新資料庫!" & Environment.NewLine & "此單將不判斷是否已註銷身障資格!")
            End If
        End If

        ' Monthly plates for this section exit here, before the space, rate and format checks.
        ismonth = GT.CheckMonthlyPlate(TextBoxCarPlate.Text, SectionID1)
        If ismonth = True Then '防呆罰單有開出月租車就跳開
            MsgBox(TextBoxCarPlate.Text & ", 此車號為月租車，不需開單!!")
            ButtonNewTicket.Enabled = True
            EnableScanner(True)
            Exit Sub
        End If


        If blockid = "0" Then '車格不存在則跳開
            MsgBox("此車位不存在!")
            ButtonNewTicket.Enabled = True
            EnableScanner(True)
            Exit Sub
        End If

        ' An empty rule set means the space is outside a charging period right now.
        rulerow = GT.GetRateRules(Now, blockid, False, False, 0, SectionID1, PARKSPACEID)

        If rulerow.Count = 0 Then
            MsgBox("該車格現在為非收費時段!")
            ButtonNewTicket.Enabled = True
            EnableScanner(True)
            Exit Sub
        End If
        ' For non-Luye sections, EndTime and the current time are minutes since midnight. When
        ' fewer than StopNewTicketTime minutes remain, the rules from minute EndTime+1 are
        ' queried, and the ticket is refused only if no next period exists. With EndTime 1020, now
        ' at minute 1015 and StopNewTicketTime 10, the gap of 5 triggers the next-period lookup
        ' from 1021.
        If GT.Check_Luye_Section(SectionID1) <= 0 Then
            '2014/05/13鹿野不判斷結束時間
            If rulerow(0).EndTime - Math.Floor(Now.TimeOfDay.TotalMinutes) < StopNewTicketTime Then
                'EndTime - 現在時間 < StopNewTicketTime分，禁止開單                
                Dim rulerow_Next() As GT_DataSet.GT_RateRow '下一時段罰單
                ' The next-period rows only decide whether to block; they are not used for the
                ' ticket itself.
                rulerow_Next = GT.GetRateRules(Now.ToString("yyyyMMdd"), rulerow(0).EndTime + 1, blockid, False, False, 0, SectionID1, PARKSPACEID, False, 0, False, 0)
                If rulerow_Next.Count = 0 Then
                    '溝仔口第一段程式有點反向，因此不能用鹿野的方式
                    MsgBox(String.Format("該車格已於結束時間{0}分鐘內，禁止開單!", StopNewTicketTime))
                    ButtonNewTicket.Enabled = True
                    EnableScanner(True)
                    Exit Sub
                End If
            End If
        End If
        '鹿野第一時段                     60        60       EndTime                 - 現在時間            < 條件
        If GT.Check_Luye_Section(SectionID1) > 0 Then
            '鹿野結束前一分鐘不開單
            If rulerow(0).EndTime - Math.Floor(Now.TimeOfDay.TotalMinutes) < 1 Then
                ' Luye sections refuse only in the final minute: with EndTime 1020 and the time
                ' floored to 1020, the gap is 0, which is below 1.
                MsgBox("該車格現在為非收費時段，不可開單！")
                ButtonNewTicket.Enabled = True
                EnableScanner(True)
                Exit Sub
            End If
        End If

        ' Minimum shape: the plate must contain a dash and be at least 3 characters long.
        If TextBoxCarPlate.Text.Contains("-") = False Or TextBoxCarPlate.Text.Length < 3 Then
            MsgBox("車牌格式不正確!")
            ButtonNewTicket.Enabled = True
            EnableScanner(True)
            Exit Sub
        End If

        ' Only the text before the first dash and the text between the first and second dash are
        ' checked for emptiness; any further dash-separated parts are not examined here.
        Dim PlateFirstPart As String = TextBoxCarPlate.Text.Split("-")(0)
        Dim PlateSecondPart As String = TextBoxCarPlate.Text.Split("-")(1)

        If PlateFirstPart.Length = 0 Or PlateSecondPart.Length = 0 Then
            MsgBox("車牌格式不正確!")
            ButtonNewTicket.Enabled = True
            EnableScanner(True)
            Exit Sub
        End If

        ' Motorcycle plates are validated here by position; car plates go through
        ' ChkCarNo_AllCarType instead.
        If MotorClick Then
            ' Military plates must be at least 4 characters, and everything after the first two
            ' characters must be numeric and 1 to 6 characters long. The plate must not start with
            ' a dash, and positions 2 through Length-2 must hold no dash.
            If TextBoxCarPlate.Text.Contains("軍") Then
                If TextBoxCarPlate.Text.Length < 4 Then
                    MsgBox("車牌格式不正確!")
                    ButtonNewTicket.Enabled = True
                    EnableScanner(True)
                    Exit Sub
                End If

                If Not IsNumeric(TextBoxCarPlate.Text.Substring(2, TextBoxCarPlate.Text.Length - 2)) Then  '檢查軍車牌前二字後為數字
                    MsgBox("車牌格式不正確!")
                    ButtonNewTicket.Enabled = True
                    EnableScanner(True)
                    Exit Sub
                End If

                If TextBoxCarPlate.Text.Substring(2, TextBoxCarPlate.Text.Length - 2).Length < 1 Or TextBoxCarPlate.Text.Substring(2, TextBoxCarPlate.Text.Length - 2).Length > 6 Then
                    MsgBox("車牌格式不正確!")
                    ButtonNewTicket.Enabled = True
                    EnableScanner(True)
                    Exit Sub
                End If

                If TextBoxCarPlate.Text.Substring(0, 1) = "-" Then
                    MsgBox("車牌格式不正確!")
                    ButtonNewTicket.Enabled = True
                    EnableScanner(True)
                    Exit Sub
                End If
                For g As Integer = 2 To TextBoxCarPlate.Text.Length - 2
                    If TextBoxCarPlate.Text.Substring(g, 1) = "-" Then
                        MsgBox("車牌格式不正確!")
                        ButtonNewTicket.Enabled = True
                        EnableScanner(True)
                        Exit Sub
                    End If

                Next
            End If

            ' The pattern is applied to one character at a time, so a match count above 0 simply
            ' means that character is a letter.
            Dim LetterPattern As String = "^[A-Za-z]+$"
            Dim LetterRegex As Regex = New Regex(LetterPattern, RegexOptions.IgnoreCase)
            Dim FirstCharMatches As MatchCollection = LetterRegex.Matches(TextBoxCarPlate.Text.Substring(0, 1))
            Dim SecondCharMatches As MatchCollection = LetterRegex.Matches(TextBoxCarPlate.Text.Substring(1, 1))
            Dim ThirdCharMatches As MatchCollection = LetterRegex.Matches(TextBoxCarPlate.Text.Substring(2, 1))

            ' A 7-character plate is checked in two groups, positions 0–2 and 4–6; position 3 is
            ' not tested here. If the group's first character is a letter, the group may not
            ' contain "1" or "0"; otherwise it may not contain "I" or "O" (compared
            ' case-sensitively). Neither group may contain a dash. "ABC-234" passes, and "AB0-234"
            ' fails.
            If TextBoxCarPlate.Text.Length = 7 And TextBoxCarPlate.Text.Contains("軍") = False Then
                Dim LeadCharMatches As MatchCollection = LetterRegex.Matches(TextBoxCarPlate.Text.Substring(0, 1))
                Dim FifthCharMatches As MatchCollection = LetterRegex.Matches(TextBoxCarPlate.Text.Substring(4, 1))
                Dim i As Integer = 0
                For i = 0 To 2
                    Dim CharMatches As MatchCollection = LetterRegex.Matches(TextBoxCarPlate.Text.Substring(i, 1))
                    If LeadCharMatches.Count > 0 Then      '第0個字元為英文或數字                        
                        If TextBoxCarPlate.Text.Substring(i, 1) = "1" Or TextBoxCarPlate.Text.Substring(i, 1) = "0" Then
                            MsgBox("車牌格式不正確!")
                            ButtonNewTicket.Enabled = True
                            EnableScanner(True)
                            Exit Sub
                        End If
                    Else
                        If TextBoxCarPlate.Text.Substring(i, 1) = "I" Or TextBoxCarPlate.Text.Substring(i, 1) = "O" Then
                            MsgBox("車牌格式不正確!")
                            ButtonNewTicket.Enabled = True
                            EnableScanner(True)
                            Exit Sub
                        End If
                    End If

                    If TextBoxCarPlate.Text.Substring(i, 1) = "-" Then
                        MsgBox("車牌格式不正確!")
                        ButtonNewTicket.Enabled = True
                        EnableScanner(True)
                        Exit Sub
                    End If

                Next

                ' The second group's rule is keyed on position 4 only, the same way position 0
                ' keys the first group.
                For j As Integer = 4 To 6
                    Dim CharMatches As MatchCollection = LetterRegex.Matches(TextBoxCarPlate.Text.Substring(j, 1))
                    If FifthCharMatches.Count > 0 Then      '第0個字元為英文或數字                        
                        If TextBoxCarPlate.Text.Substring(j, 1) = "1" Or TextBoxCarPlate.Text.Substring(j, 1) = "0" Then
                            MsgBox("車牌格式不正確!")
                            ButtonNewTicket.Enabled = True
                            EnableScanner(True)
                            Exit Sub
                        End If
                    Else
                        If TextBoxCarPlate.Text.Substring(j, 1) = "I" Or TextBoxCarPlate.Text.Substring(j, 1) = "O" Then
                            MsgBox("車牌格式不正確!")
                            ButtonNewTicket.Enabled = True
                            EnableScanner(True)
                            Exit Sub
                        End If
                    End If

                    If TextBoxCarPlate.Text.Substring(j, 1) = "-" Then
                        MsgBox("車牌格式不正確!")
                        ButtonNewTicket.Enabled = True
                        EnableScanner(True)
                        Exit Sub
                    End If

                Next

            ElseIf TextBoxCarPlate.Text.Length = 8 And TextBoxCarPlate.Text.Contains("軍") = False Then
                ' An 8-character plate needs positions 4–7 to be numeric and no dash at positions
                ' 0–2 or 4–7, so "ABC-1234" passes.
                For a As Integer = 0 To 2

                    Dim CharMatches As MatchCollection = LetterRegex.Matches(TextBoxCarPlate.Text.Substring(a, 1))

                    If CharMatches.Count < 0 Or IsNumeric(TextBoxCarPlate.Text.Substring(4, 4)) = False Then
                        MsgBox("車牌格式不正確!")
                        ButtonNewTicket.Enabled = True
                        EnableScanner(True)
                        Exit Sub
                    End If

                    If TextBoxCarPlate.Text.Substring(a, 1) = "-" Then
                        MsgBox("車牌格式不正確!")
                        ButtonNewTicket.Enabled = True
                        EnableScanner(True)
                        Exit Sub
                    End If

                Next

                For b As Integer = 4 To 7

                    If TextBoxCarPlate.Text.Substring(b, 1) = "-" Then
                        MsgBox("車牌格式不正確!")
                        ButtonNewTicket.Enabled = True
                        EnableScanner(True)
                        Exit Sub
                    End If

                Next

            ElseIf TextBoxCarPlate.Text.Length <> 7 And TextBoxCarPlate.Text.Length <> 8 And TextBoxCarPlate.Text.Contains("軍") = False Then
                ' For non-military motorcycle plates, any length other than 7 or 8 is rejected.
                MsgBox("車牌格式不正確!")
                ButtonNewTicket.Enabled = True
                EnableScanner(True)
                Exit Sub
            End If
        End If

        If MotorClick = False Then
            ' Car plates are validated together with the selected car type by
            ' GT.ChkCarNo_AllCarType.
            If GT.ChkCarNo_AllCarType(TextBoxCarPlate.Text, ComboBoxCarType.SelectedValue) = False Then
                MsgBox("車牌格式不正確!")
                ButtonNewTicket.Enabled = True
                EnableScanner(True)
                Exit Sub
            End If
        End If

        If ismonth = True Then '防呆罰單有開出月租車就跳開

            ' Sections are matched by substring of SectionID1, so an ID containing the listed
            ' digits anywhere matches. Each group shows its own monthly-permit message.
            If SectionID1.Contains("278") Or SectionID1.Contains("279") Then
                MsgBox(TextBoxCarPlate.Text & ", 此車號為月租車，不需開單!!")
                ButtonNewTicket.Enabled = True
                EnableScanner(True)
                Exit Sub
                '市場停車場
            ElseIf SectionID1.Contains("281") Then
                MsgBox(TextBoxCarPlate.Text & ", 此車號為月租車，中央市場不需開單!!")
                ButtonNewTicket.Enabled = True
                EnableScanner(True)
                Exit Sub
            ElseIf SectionID1.Contains("632") Or SectionID1.Contains("635") Then
                MsgBox(TextBoxCarPlate.Text & ", 此車號為月租車，漁光島月租車不需開單!!")
                ButtonNewTicket.Enabled = True
                EnableScanner(True)
                Exit Sub
            ElseIf SectionID1.Contains("940") Or SectionID1.Contains("941") Then
                MsgBox(TextBoxCarPlate.Text & ", 此車號為月租車，多良車站不需開單!!")
                ButtonNewTicket.Enabled = True
                EnableScanner(True)
                Exit Sub
            ElseIf SectionID1.Contains("199") Or SectionID1.Contains("1A0") Or SectionID1.Contains("1A1") Or SectionID1.Contains("1A2") Or SectionID1.Contains("1A3") Then
                MsgBox(TextBoxCarPlate.Text & "為月租車，在監理站不需開單!")
                ButtonNewTicket.Enabled = True
                EnableScanner(True)
                Exit Sub
            ElseIf SectionID1.Contains("471") Or SectionID1.Contains("472") Then
                MsgBox(TextBoxCarPlate.Text & "為月租車，新市場不需開單!")
                ButtonNewTicket.Enabled = True
                EnableScanner(True)
                Exit Sub
            ElseIf SectionID1.Contains("510") Then
                MsgBox(TextBoxCarPlate.Text & "為月租車，小南門分期市場不需開單!")
                ButtonNewTicket.Enabled = True
                EnableScanner(True)
                Exit Sub
            ElseIf SectionID1.Contains("848") Then
                MsgBox(TextBoxCarPlate.Text & "為月租車，郵局不需開單!")
                ButtonNewTicket.Enabled = True
                EnableScanner(True)
                ' Only this branch also clears the plate text box before exiting.
                TextBoxCarPlate.Text = ""
                Exit Sub
            End If

        End If

        ' Rate type 3 forces a general ticket: disability, monthly and both free flags are cleared
        ' before they are passed to CreateNewTicket.
        If rulerow(0).RateTypeID = 3 Then  '搶先單不可開優惠，只能開一般單
            isDisability = False   '搶先單不可開優惠，只能開一般單
            ismonth = False
            Me.FreeCarYN = False
            Me.FreeCar_Journalist_YN = False
        Else

        End If

        Dim ExistingTicket As GT_DataSet.GT_TicketRow
        ' An existing ticket for the same region, section, space and plate is continued instead of
        ' duplicated. FindNextTicketSlot returning 0 means no slot is left today.
        ExistingTicket = GT.GetTicketByPlate(RegionID, SectionID1, TextBoxParkSpace.Text, TextBoxCarPlate.Text)

        If ExistingTicket IsNot Nothing Then
            Dim nextslot As Integer = GT.FindNextTicketSlot(ExistingTicket)
            If nextslot = 0 Then
                MsgBox("此車牌號碼已有開單紀錄，今日已無可續單之時段!")
                ButtonNewTicket.Enabled = True
                EnableScanner(True)
                Exit Sub
            End If

            ' For a ticket dated today, the column at index nextslot is compared with the current
            ' minute of day, and the press is refused if that value is still later. The message
            ' shows the "S{n}_StartTime" column, for example "S3_StartTime" when nextslot is 3.
            If ExistingTicket.ParkingDate.Date = Now.Date And ExistingTicket(nextslot) > Math.Floor(Now.TimeOfDay.TotalMinutes) Then
                MsgBox("此車牌號碼已有開單紀錄，並尚未到可續單之時間!下一段開始時間" + GT_DataAccessClass.Time(ExistingTicket.Item("S" + nextslot.ToString + "_StartTime")))
                ButtonNewTicket.Enabled = True
                EnableScanner(True)
                Exit Sub
            End If
        End If

        ' ROAD_RATE_ID is shared state on GT_DataAccessClass, set from the first rule, with
        ' motorcycles always forced to "1".
        GT_DataAccessClass.ROAD_RATE_ID = rulerow(0).RateTypeID
        If MotorClick Then
            GT_DataAccessClass.ROAD_RATE_ID = "1" '2014/08/21  機車收費依照收費機制
        End If
        'print ticket
        Dim myticket As GT_DataSet.GT_TicketRow
        ' The ticket is built from the possibly cleared isDisability and ismonth values, then
        ' printed and passed to the photo flow, in that order.
        myticket = GT.CreateNewTicket(Now, RegionID, SectionID1, TextBoxParkSpace.Text, isDisability, ismonth, 1, GT.MaxTicketSlot, TextBoxCarPlate.Text, ComboBoxCarMake.SelectedValue, ComboBoxCarColor.SelectedValue, ComboBoxCarType.SelectedValue)
        GT.PrintTicket(myticket)

        NewTicketPhotoShootingFlow(myticket)
        ButtonNewTicket.Enabled = True
        EnableScanner(True)
        ' The flags are reset after a successful ticket; early exits rely on the reset at the
        ' start of the next press instead.
        Me.FreeCarYN = False
        Me.FreeCar_Journalist_YN = False
        Me.DisabilityUsedSlot = -1

    End Sub
End Class
