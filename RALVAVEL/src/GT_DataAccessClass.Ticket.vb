Imports System.Data.SqlServerCe

' Tickets, rate rules, printing and the plate checks of the new-ticket and continuation flows.
'
' Rate rules (GT_Rate, loaded by LoadRate): a rule prices the slots numbered TicketSlotStart to
' TicketSlotEnd of a stay in a block, from minute StartTime up to (not including) EndTime, on the
' days DateStart to DateEnd (yyyyMMdd, empty = open) whose holiday type is HolidayID: the
' HolidayID of the day's GT_Holiday row (HolidayDate yyyyMMdd), 0 for a day not listed. A rule
' marked Disability prices disability tickets only, and comes before the regular rule.
'
' Time slots of a stay are counted from the parking minute: slot 1 starts there, each next slot
' TicketSlotTime minutes after the one before, or at the start of the next band when that minute
' is outside every band. They end where no rule prices the next slot number, at midnight, and in
' a section listed in max60.txt (its keys are section IDs) one hour after the parking minute.
' A ticket holds MaxTicketSlot of these slots; a follow-up ticket keeps the parking date and time
' and holds the slots after them.
Partial Public Class GT_DataAccessClass

    Private LastBarcode2 As String = ""

#Region " Rate rules "

    ''' <summary>The rules at the date and minute of ParkingTime.</summary>
    Public Function GetRateRules(ByVal ParkingTime As DateTime, ByVal BlockID As String, ByVal IsDisability As Boolean, ByVal IsMonthly As Boolean, ByVal TicketSlot As Integer, ByVal SectionID As String, ByVal ParkingSpaceNo As String) As GT_DataSet.GT_RateRow()
        Return GetRateRules(ParkingTime.ToString("yyyyMMdd"), CInt(Math.Floor(ParkingTime.TimeOfDay.TotalMinutes)), BlockID, IsDisability, IsMonthly, TicketSlot, SectionID, ParkingSpaceNo, False, 0, False, 0)
    End Function

    ''' <summary>
    ''' The rules of the block at a date (yyyyMMdd) and minute, for the slot number TicketSlot of
    ''' a stay (0 = any). A monthly ticket, and an official or journalist car up to the slot number
    ''' FreeCarSlot or JournalistSlot, get copies of the rules that charge nothing.
    ''' </summary>
    Public Function GetRateRules(ByVal ParkingDate As String, ByVal Minute As Integer, ByVal BlockID As String, ByVal IsDisability As Boolean, ByVal IsMonthly As Boolean, ByVal TicketSlot As Integer, ByVal SectionID As String, ByVal ParkingSpaceNo As String, ByVal IsFreeCar As Boolean, ByVal FreeCarSlot As Integer, ByVal IsJournalist As Boolean, ByVal JournalistSlot As Integer) As GT_DataSet.GT_RateRow()
        Dim Found As New List(Of GT_DataSet.GT_RateRow)
        For Each Rule As GT_DataSet.GT_RateRow In DayRules(ParkingDate, BlockID, IsDisability, TicketSlot)
            If Rule.StartTime <= Minute And Minute < Rule.EndTime Then Found.Add(Rule)
        Next
        If IsMonthly Or (IsFreeCar And TicketSlot <= FreeCarSlot) Or (IsJournalist And TicketSlot <= JournalistSlot) Then
            For i As Integer = 0 To Found.Count - 1
                Dim Free As GT_DataSet.GT_RateRow = Rates.NewGT_RateRow()
                Free.ItemArray = Found(i).ItemArray
                Free.TicketSlotRate = 0
                Found(i) = Free
            Next
        End If
        Return Found.ToArray
    End Function

    ''' <summary>The rules of the block on a date for a slot number, at any minute.</summary>
    Private Function DayRules(ByVal ParkingDate As String, ByVal BlockID As String, ByVal IsDisability As Boolean, ByVal TicketSlot As Integer) As List(Of GT_DataSet.GT_RateRow)
        Dim HolidayID As Integer = 0
        For Each Holiday As GT_DataSet.GT_HolidayRow In Holidays
            If Holiday.RowState <> DataRowState.Deleted AndAlso Not Holiday.IsHolidayDateNull AndAlso Holiday.HolidayDate = ParkingDate Then HolidayID = Holiday.HolidayID
        Next
        Dim Found As New List(Of GT_DataSet.GT_RateRow)
        For Each Rule As GT_DataSet.GT_RateRow In Rates
            If Rule.RowState = DataRowState.Deleted Then Continue For
            If Rule.BlockID = BlockID And Rule.HolidayID = HolidayID And (IsDisability Or Not Rule.Disability) _
                And (TicketSlot = 0 Or (Rule.TicketSlotStart <= TicketSlot And TicketSlot <= Rule.TicketSlotEnd)) _
                And (Rule.IsDateStartNull OrElse Rule.DateStart = "" OrElse Rule.DateStart <= ParkingDate) _
                And (Rule.IsDateEndNull OrElse Rule.DateEnd = "" OrElse ParkingDate <= Rule.DateEnd) Then
                Found.Add(Rule)
            End If
        Next
        Return Found.OrderByDescending(Function(r) r.Disability).ThenBy(Function(r) r.StartTime).ToList
    End Function

    ''' <summary>The time slots of a stay from its parking minute: each slot's start minute and the rule that prices it.</summary>
    Private Function TimeSlots(ByVal ParkingDate As String, ByVal Minute As Integer, ByVal BlockID As String, ByVal IsDisability As Boolean, ByVal IsMonthly As Boolean, ByVal SectionID As String, ByVal ParkingSpaceNo As String, ByVal IsFreeCar As Boolean, ByVal FreeCarSlot As Integer, ByVal IsJournalist As Boolean, ByVal JournalistSlot As Integer) As List(Of KeyValuePair(Of Integer, GT_DataSet.GT_RateRow))
        Dim Slots As New List(Of KeyValuePair(Of Integer, GT_DataSet.GT_RateRow))
        Dim Start As Integer = Minute
        Do While Start < 1440
            Dim Rules() As GT_DataSet.GT_RateRow = GetRateRules(ParkingDate, Start, BlockID, IsDisability, IsMonthly, Slots.Count + 1, SectionID, ParkingSpaceNo, IsFreeCar, FreeCarSlot, IsJournalist, JournalistSlot)
            If Rules.Length = 0 OrElse Rules(0).TicketSlotTime <= 0 Then Exit Do
            Slots.Add(New KeyValuePair(Of Integer, GT_DataSet.GT_RateRow)(Start, Rules(0)))
            Start += Rules(0).TicketSlotTime
            If max60data.ContainsKey(SectionID) AndAlso Start >= Minute + 60 Then Exit Do
            If GetRateRules(ParkingDate, Start, BlockID, IsDisability, False, Slots.Count + 1, SectionID, ParkingSpaceNo, False, 0, False, 0).Length = 0 Then
                ' Outside every band: the next band of the day that prices the next slot.
                Dim NextStart As Integer = 1440
                For Each Rule As GT_DataSet.GT_RateRow In DayRules(ParkingDate, BlockID, IsDisability, Slots.Count + 1)
                    If Rule.StartTime > Start And Rule.StartTime < NextStart Then NextStart = Rule.StartTime
                Next
                Start = NextStart
            End If
        Loop
        Return Slots
    End Function

    ''' <summary>The time slots of a ticket's stay, from its parking date and minute.</summary>
    Private Function TicketTimeSlots(ByVal Ticket As GT_DataSet.GT_TicketRow) As List(Of KeyValuePair(Of Integer, GT_DataSet.GT_RateRow))
        Return TimeSlots(Ticket.ParkingDate.ToString("yyyyMMdd"), CInt(Math.Floor(Ticket.ParkingDate.TimeOfDay.TotalMinutes)), GetBlockID(Ticket.RegionID, Ticket.SectionID, Ticket.ParkingSpaceNo), Not Ticket.IsRateTypeNull AndAlso Ticket.RateType = GT_RateRule_RateType.Disability, False, Ticket.SectionID, Ticket.ParkingSpaceNo, False, 0, False, 0)
    End Function

#End Region

#Region " Tickets "

    ''' <summary>
    ''' A new ticket, not yet added to the ticket table, holding the time slots FromSlot to ToSlot
    ''' of the stay that began at ParkingTime: each slot's start and running sum, and the start of
    ''' the slot after them. Slot 1 is stamped now by the logged-in employee. The panel's flags
    ''' (PanelTicketClass.FreeCarYN, FreeCar_Journalist_YN) make the official or journalist car's
    ''' allowance left free; a disability ticket gets the discount of its allowance left.
    ''' </summary>
    Public Function CreateNewTicket(ByVal ParkingTime As DateTime, ByVal RegionID As String, ByVal SectionID As String, ByVal ParkingSpaceNo As String, ByVal IsDisability As Boolean, ByVal IsMonthly As Boolean, ByVal FromSlot As Integer, ByVal ToSlot As Integer, ByVal CarPlateNo As String, ByVal CarMake As String, ByVal CarColor As String, ByVal CarType As String) As GT_DataSet.GT_TicketRow
        Dim BlockID As String = GetBlockID(RegionID, SectionID, ParkingSpaceNo)
        Dim ParkingDate As String = ParkingTime.ToString("yyyyMMdd")
        Dim Minute As Integer = CInt(Math.Floor(ParkingTime.TimeOfDay.TotalMinutes))
        Dim FreeCarSlot As Integer = 0
        Dim JournalistSlot As Integer = 0
        If PanelTicketClass.FreeCarYN Then FreeCarSlot = FromSlot - 1 + GetFreeCarSlot() - GetTicketFreeCarSlot(SectionID, CarPlateNo, "")
        If PanelTicketClass.FreeCar_Journalist_YN Then JournalistSlot = FromSlot - 1 + GetFreeCar_Journalist_Slot() - GetTicketFreeCar_Journalist_Slot(SectionID, CarPlateNo, "")
        Dim Slots = TimeSlots(ParkingDate, Minute, BlockID, IsDisability, IsMonthly, SectionID, ParkingSpaceNo, PanelTicketClass.FreeCarYN, FreeCarSlot, PanelTicketClass.FreeCar_Journalist_YN, JournalistSlot)

        Dim Ticket As GT_DataSet.GT_TicketRow = GetAllTicket.NewGT_TicketRow()
        Ticket.Barcode2 = NewBarcode2()
        ' Barcode1 (10 characters) is the machine and issue date part of Barcode2.
        Ticket.Barcode1 = Ticket.Barcode2.Substring(0, 10)
        Ticket.ParkingDate = ParkingTime
        Ticket.RegionID = RegionID
        Ticket.SectionID = SectionID
        Ticket.ParkingSpaceNo = ParkingSpaceNo
        Ticket.CarPlateNo = CarPlateNo
        Ticket.CarMake = CarMake
        Ticket.CarColor = CarColor
        Ticket.CarType = CarType
        Ticket.MachineID = MachineID

        Dim Sum As Integer = 0
        For Slot As Integer = 1 To ToSlot - FromSlot + 1
            If FromSlot + Slot - 1 > Slots.Count Then Exit For
            Sum += Slots(FromSlot + Slot - 2).Value.TicketSlotRate
            Ticket.StartTime(Slot) = Slots(FromSlot + Slot - 2).Key
            Ticket.Sum(Slot) = Sum
        Next
        If ToSlot < Slots.Count Then Ticket.StartTime(ToSlot - FromSlot + 2) = Slots(ToSlot).Key

        Ticket.StampTime(1) = CInt(Math.Floor(Now.TimeOfDay.TotalMinutes))
        Ticket.EmpID(1) = LoginEmployeeID
        Ticket.CurrentSum = Math.Max(Ticket.Sum(1), 0)

        If IsDisability Then
            Ticket.RateType = GT_RateRule_RateType.Disability
        ElseIf IsMonthly Then
            Ticket.RateType = GT_RateRule_RateType.Free
        ElseIf ROAD_RATE_ID <> "" Then
            Ticket.RateType = CInt(ROAD_RATE_ID)
        ElseIf Slots.Count > 0 AndAlso Not Slots(0).Value.IsRateTypeIDNull Then
            Ticket.RateType = Slots(0).Value.RateTypeID
        Else
            Ticket.RateType = 0
        End If
        ' TicketType: 1 an official car's free ticket, 2 a journalist car's, 0 any other.
        Ticket.TicketType = If(PanelTicketClass.FreeCarYN, 1, If(PanelTicketClass.FreeCar_Journalist_YN, 2, 0))
        Ticket.DiscountAmount = 0
        If IsDisability Then
            Ticket.DiscountAmount = CalculateDisabilityDiscount(ParkingDate, Minute, BlockID, FromSlot, GetSectionDisabilitySlot(SectionID, ParkingSpaceNo) - GetTicketDisabilitySlot(SectionID, ParkingSpaceNo, CarPlateNo, ""), SectionID, ParkingSpaceNo)
        End If
        Return Ticket
    End Function

    ''' <summary>
    ''' A new second barcode of 15 characters: the machine ID (4, the last four when longer), today
    ''' as yyMMdd and a serial of 5 digits, one above the highest of this machine's today.
    ''' </summary>
    Private Function NewBarcode2() As String
        Dim Prefix As String = Right(MachineID.PadLeft(4, "0"c), 4) & Now.ToString("yyMMdd")
        Dim Serial As Integer = 0
        If LastBarcode2.StartsWith(Prefix) Then Serial = CInt(LastBarcode2.Substring(10))
        For Each Ticket As GT_DataSet.GT_TicketRow In GTData.GT_Ticket
            If Ticket.RowState <> DataRowState.Deleted AndAlso Ticket.Barcode2.Length = 15 AndAlso Ticket.Barcode2.StartsWith(Prefix) AndAlso IsNumeric(Ticket.Barcode2.Substring(10)) Then
                Serial = Math.Max(Serial, CInt(Ticket.Barcode2.Substring(10)))
            End If
        Next
        LastBarcode2 = Prefix & (Serial + 1).ToString("00000")
        Return LastBarcode2
    End Function

    ''' <summary>
    ''' Prints a ticket on the template of the MaxTicketSlot style: the barcode, parking date (ROC
    ''' year), place and plate, the discount text, each printed slot's start and running sum, and
    ''' the employee.
    ''' </summary>
    Public Sub PrintTicket(ByVal Ticket As GT_DataSet.GT_TicketRow)
        Dim Values As New Dictionary(Of String, String)
        Values.Add("$PrinterOffset%", PrinterOffset)
        Values.Add("$BAR1111$", Ticket.Barcode2)
        Values.Add("$Tip$", GetRegionName(Ticket.RegionID) & GetSectionName(Ticket.SectionID) & " " & Ticket.ParkingSpaceNo & " " & Ticket.CarPlateNo)
        Values.Add("$ParkingDate$", (Ticket.ParkingDate.Year - 1911) & Ticket.ParkingDate.ToString("年MM月dd日"))
        Dim SpecialText As String = ""
        If Not Ticket.IsRateTypeNull AndAlso Ticket.RateType = GT_RateRule_RateType.Disability Then
            SpecialText = "身障優惠 折抵" & If(Ticket.IsDiscountAmountNull, 0, Ticket.DiscountAmount) & "元"
        ElseIf Not Ticket.IsRateTypeNull AndAlso Ticket.RateType = GT_RateRule_RateType.Free Then
            SpecialText = "月租車"
        ElseIf Not Ticket.IsTicketTypeNull AndAlso Ticket.TicketType = 1 Then
            SpecialText = "縣府公務車優惠"
        ElseIf Not Ticket.IsTicketTypeNull AndAlso Ticket.TicketType = 2 Then
            SpecialText = "記者車優惠"
        End If
        Values.Add("$SpecialText$", SpecialText)
        For Slot As Integer = 1 To 20
            If Slot <= MaxTicketSlot AndAlso Ticket.StartTime(Slot) <> -1 Then
                Values.Add("$T" & Slot.ToString("00") & "$", Time(Ticket.StartTime(Slot)) & " " & Ticket.Sum(Slot) & "元")
            Else
                Values.Add("$T" & Slot.ToString("00") & "$", "")
            End If
        Next
        Values.Add("$U01$", LoginEmployeeName)
        Printer.Print(Values)
    End Sub

    ''' <summary>PrintTicket on a pool thread: the state is the ticket row.</summary>
    Public Sub SaveTicket(ByVal state As Object)
        Dim Ticket As GT_DataSet.GT_TicketRow = CType(state, GT_DataSet.GT_TicketRow)
        Try
            PrintTicket(Ticket)
        Catch ex As Exception
            Device.ErrorLog(JoinTicketFieldData(Ticket), ex)
        End Try
    End Sub

    ''' <summary>Appends the ticket as a line to today's ticket file, TicketData\yyyyMMdd_(MachineID).txt.</summary>
    Public Sub WriteTicketToFile(ByVal Ticket As GT_DataSet.GT_TicketRow)
        IO.Directory.CreateDirectory(DataPath & "\TicketData")
        Using Writer As New IO.StreamWriter(DataPath & "\TicketData\" & Now.ToString("yyyyMMdd") & "_" & MachineID & ".txt", True, Text.Encoding.GetEncoding("BIG5"))
            Writer.WriteLine(JoinTicketFieldData(Ticket))
        End Using
    End Sub

    ''' <summary>Every column of the ticket in table order, joined by ','; a date as yyyy/MM/dd HH:mm:ss, an empty field for no value.</summary>
    Public Function JoinTicketFieldData(ByVal Ticket As GT_DataSet.GT_TicketRow) As String
        Dim Fields As New List(Of String)
        For Each Column As DataColumn In Ticket.Table.Columns
            Dim Value As Object = Ticket(Column)
            If IsDBNull(Value) Then
                Fields.Add("")
            ElseIf TypeOf Value Is Date Then
                Fields.Add(CDate(Value).ToString("yyyy/MM/dd HH:mm:ss"))
            Else
                Fields.Add(Value.ToString)
            End If
        Next
        Return String.Join(",", Fields)
    End Function

    ''' <summary>Today's newest ticket (latest first slot) of the plate on the space, or Nothing.</summary>
    Public Function GetTicketByPlate(ByVal RegionID As String, ByVal SectionID As String, ByVal ParkingSpaceNo As String, ByVal CarPlateNo As String) As GT_DataSet.GT_TicketRow
        Return NewestTicketToday(RegionID, SectionID, ParkingSpaceNo, CarPlateNo)
    End Function

    Public Function GetTicketByB2(ByVal Barcode2 As String) As GT_DataSet.GT_TicketRow
        Dim Ticket As GT_DataSet.GT_TicketRow = GTData.GT_Ticket.FindByBarcode2(Barcode2)
        If Ticket Is Nothing OrElse Ticket.RowState = DataRowState.Deleted Then Return Nothing
        Return Ticket
    End Function

    ''' <summary>
    ''' The time slot of the stay (counted from the parking minute) that the next stamp falls in:
    ''' the time slot of the ticket's slot 1 plus the slots stamped; 0 when the ticket's slot 1 is
    ''' no time slot of the rules.
    ''' </summary>
    Public Function FindNextTimeSlot(ByVal Ticket As GT_DataSet.GT_TicketRow) As Integer
        Dim First As Integer = TicketTimeSlots(Ticket).FindIndex(Function(s) s.Key = Ticket.StartTime(1)) + 1
        If First = 0 Then Return 0
        Return First + StampCount(Ticket)
    End Function

    ''' <summary>The start of the last stamped slot, as HH:mm ("" when none).</summary>
    Public Function FindMustStampTime(ByVal Ticket As GT_DataSet.GT_TicketRow) As String
        Dim Slot As Integer = StampCount(Ticket)
        If Slot = 0 Then Return ""
        Return Time(Ticket.StartTime(Slot))
    End Function

    ''' <summary>The money due through the last stamped slot: its running sum less the discount.</summary>
    Public Function FindMustStampMoney(ByVal Ticket As GT_DataSet.GT_TicketRow) As Integer
        Dim Slot As Integer = StampCount(Ticket)
        If Slot = 0 Then Return 0
        Return Math.Max(Ticket.Sum(Slot) - If(Ticket.IsDiscountAmountNull, 0, Ticket.DiscountAmount), 0)
    End Function

    ''' <summary>The ticket's stamped slots.</summary>
    Public Function StampCount(ByVal Ticket As GT_DataSet.GT_TicketRow) As Integer
        Dim Count As Integer = 0
        For Slot As Integer = 1 To MaxTicketSlot
            If Ticket.StampTime(Slot) <> -1 Then Count += 1
        Next
        Return Count
    End Function

    ''' <summary>
    ''' The discount of a disability ticket: the money of its stay's time slots 1 to TimeSlot, at
    ''' most FreeSlot of them (the allowance left), from the parking date and minute.
    ''' </summary>
    Public Function CalculateDisabilityDiscount(ByVal ParkingDate As String, ByVal Minute As Integer, ByVal BlockID As String, ByVal TimeSlot As Integer, ByVal FreeSlot As Integer, ByVal SectionID As String, ByVal ParkingSpaceNo As String) As Integer
        Dim Slots = TimeSlots(ParkingDate, Minute, BlockID, True, False, SectionID, ParkingSpaceNo, False, 0, False, 0)
        Dim Discount As Integer = 0
        For Slot As Integer = 1 To Math.Min(Math.Min(TimeSlot, FreeSlot), Slots.Count)
            Discount += Slots(Slot - 1).Value.TicketSlotRate
        Next
        Return Discount
    End Function

    ''' <summary>The stamped slots of today's tickets of a plate in a section that pass the test, leaving out the ticket Barcode2.</summary>
    Private Function StampedSlotsToday(ByVal SectionID As String, ByVal CarPlateNo As String, ByVal Barcode2 As String, ByVal Test As Func(Of GT_DataSet.GT_TicketRow, Boolean)) As Integer
        Dim Count As Integer = 0
        For Each Ticket As GT_DataSet.GT_TicketRow In GTData.GT_Ticket
            If Ticket.RowState <> DataRowState.Deleted AndAlso Ticket.ParkingDate.Date = Today AndAlso Ticket.SectionID = SectionID AndAlso Ticket.CarPlateNo = CarPlateNo AndAlso Ticket.Barcode2 <> Barcode2 AndAlso Test(Ticket) Then
                Count += StampCount(Ticket)
            End If
        Next
        Return Count
    End Function

    ''' <summary>An audit slot record in GT_Ticket2.</summary>
    Public Sub InsertGTTicket2(ByVal Barcode2 As String, ByVal Slot As Integer, ByVal StampTime As Integer, ByVal EmpID As String)
        Using Cmd As New SqlCeCommand("INSERT INTO GT_Ticket2 (Barcode2, Slot, StampDate, StampTime, EmpID, MachineID) VALUES (@Barcode2, @Slot, @StampDate, @StampTime, @EmpID, @MachineID)", CE_Connection)
            Cmd.Parameters.AddWithValue("@Barcode2", Barcode2)
            Cmd.Parameters.AddWithValue("@Slot", Slot)
            Cmd.Parameters.AddWithValue("@StampDate", Now.ToString("yyyyMMdd"))
            Cmd.Parameters.AddWithValue("@StampTime", StampTime)
            Cmd.Parameters.AddWithValue("@EmpID", EmpID)
            Cmd.Parameters.AddWithValue("@MachineID", MachineID)
            Cmd.ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>The audit slot as a line of today's TicketData\yyyyMMdd_(MachineID)_2.txt (BIG5): barcode, slot, date, minute, employee, machine.</summary>
    Public Sub WriteGTTicket2(ByVal Barcode2 As String, ByVal Slot As Integer, ByVal StampTime As Integer, ByVal EmpID As String)
        IO.Directory.CreateDirectory(DataPath & "\TicketData")
        Using Writer As New IO.StreamWriter(DataPath & "\TicketData\" & Now.ToString("yyyyMMdd") & "_" & MachineID & "_2.txt", True, Text.Encoding.GetEncoding("BIG5"))
            Writer.WriteLine(String.Join(",", New String() {Barcode2, Slot.ToString, Now.ToString("yyyyMMdd"), StampTime.ToString, EmpID, MachineID}))
        End Using
    End Sub

#End Region

#Region " Plate checks "

    Private Function Listed(ByVal SQL As String, ByVal ParamArray NamesAndValues() As Object) As Boolean
        Return CInt(QueryValue(SQL, NamesAndValues)) > 0
    End Function

    ''' <summary>The tax bureau's message for the plate, "" when it lists none.</summary>
    Public Function CheckTaxBureau(ByVal CarPlateNo As String) As String
        Return If(QueryValue("SELECT Message FROM GT_TaxBureau WHERE PlateNo = @PlateNo", "@PlateNo", CarPlateNo), "").ToString
    End Function

    Public Function CheckWarnsPlate(ByVal CarPlateNo As String) As Boolean
        Return Listed("SELECT COUNT(*) FROM GT_WarnsPlate WHERE PlateNo = @PlateNo", "@PlateNo", CarPlateNo)
    End Function

    ''' <summary>An official car (GT_FreeCar) parked in a section of its areas (GT_FreeCar_Area).</summary>
    Public Function CheckFreeCar(ByVal SectionID As String, ByVal ParkingSpaceNo As String, ByVal CarPlateNo As String) As Boolean
        Return Listed("SELECT COUNT(*) FROM GT_FreeCar WHERE PlateNo = @PlateNo", "@PlateNo", CarPlateNo) _
            And Listed("SELECT COUNT(*) FROM GT_FreeCar_Area WHERE PlateNo = @PlateNo AND SectionID = @SectionID", "@PlateNo", CarPlateNo, "@SectionID", SectionID)
    End Function

    ''' <summary>The official cars' free slots a day, the setting FreeCarSlot (4 slots until set).</summary>
    Public Function GetFreeCarSlot() As Integer
        Return CInt(GetSetting("FreeCarSlot", "4"))
    End Function

    ''' <summary>The slots stamped today on the plate's official-car tickets in the section, leaving out the ticket Barcode2.</summary>
    Public Function GetTicketFreeCarSlot(ByVal SectionID As String, ByVal CarPlateNo As String, ByVal Barcode2 As String) As Integer
        Return StampedSlotsToday(SectionID, CarPlateNo, Barcode2, Function(t) Not t.IsTicketTypeNull AndAlso t.TicketType = 1)
    End Function

    ''' <summary>A journalist car of the kind (CarType M motorcycle, C car) in GT_FreeCar_Journalist.</summary>
    Public Function CheckFreeCar_Journalist(ByVal CarPlateNo As String, ByVal CarKind As String) As Boolean
        Return Listed("SELECT COUNT(*) FROM GT_FreeCar_Journalist WHERE PlateNo = @PlateNo AND CarType = @CarKind", "@PlateNo", CarPlateNo, "@CarKind", CarKind)
    End Function

    ''' <summary>The journalist cars' free slots a day, the setting JournalistSlot (4 slots until set).</summary>
    Public Function GetFreeCar_Journalist_Slot() As Integer
        Return CInt(GetSetting("JournalistSlot", "4"))
    End Function

    Public Function GetTicketFreeCar_Journalist_Slot(ByVal SectionID As String, ByVal CarPlateNo As String, ByVal Barcode2 As String) As Integer
        Return StampedSlotsToday(SectionID, CarPlateNo, Barcode2, Function(t) Not t.IsTicketTypeNull AndAlso t.TicketType = 2)
    End Function

    ''' <summary>A motorcycle car type: one of GT_VehicleTypeMoto.</summary>
    Public Function CheckMotorYN(ByVal CarType As String) As Boolean
        Return Listed("SELECT COUNT(*) FROM GT_VehicleTypeMoto WHERE TypeID = @TypeID", "@TypeID", CarType)
    End Function

    ''' <summary>The plate already has a ticket of that date (yyyyMMdd) in the region: a motorcycle pays once a day per region.</summary>
    Public Function CheckMotorCharge(ByVal ParkingDate As String, ByVal RegionID As String, ByVal CarPlateNo As String) As Boolean
        For Each Ticket As GT_DataSet.GT_TicketRow In GTData.GT_Ticket
            If Ticket.RowState <> DataRowState.Deleted AndAlso Ticket.ParkingDate.ToString("yyyyMMdd") = ParkingDate AndAlso Ticket.RegionID = RegionID AndAlso Ticket.CarPlateNo = CarPlateNo Then Return True
        Next
        Return False
    End Function

    ''' <summary>A monthly plate of the section in GT_Monthly whose StartTime..EndTime (yyyyMMdd, empty = open) holds today.</summary>
    Public Function CheckMonthlyPlate(ByVal CarPlateNo As String, ByVal SectionID As String) As Boolean
        Return Listed("SELECT COUNT(*) FROM GT_Monthly WHERE PlateNo = @PlateNo AND SectionID = @SectionID" &
                      " AND (StartTime IS NULL OR StartTime = '' OR StartTime <= @Today) AND (EndTime IS NULL OR EndTime = '' OR EndTime >= @Today)",
                      "@PlateNo", CarPlateNo, "@SectionID", SectionID, "@Today", Now.ToString("yyyyMMdd"))
    End Function

    ''' <summary>
    ''' The plate's format for the car type. A plate is two groups of A-Z and 0-9 joined by one
    ''' '-'. As in the panel's motorcycle checks, a group that begins with a letter holds no '1' or
    ''' '0', and one that begins with a digit no 'I' or 'O'. A motorcycle type (CheckMotorYN) has 3
    ''' characters before the '-' and 3 or 4 after it; any other type has 2 to 4 on each side, and
    ''' a group of 4 is all digits.
    ''' </summary>
    Public Function ChkCarNo_AllCarType(ByVal CarPlateNo As String, ByVal CarType As String) As Boolean
        Dim Groups() As String = CarPlateNo.Split("-"c)
        If Groups.Length <> 2 Then Return False
        For Each Group As String In Groups
            If Not Text.RegularExpressions.Regex.IsMatch(Group, "^([A-Z][A-Z2-9]*|[0-9][A-HJ-NP-Z0-9]*)$") Then Return False
        Next
        If CheckMotorYN(CarType) Then
            Return Groups(0).Length = 3 And (Groups(1).Length = 3 Or Groups(1).Length = 4)
        End If
        For Each Group As String In Groups
            If Group.Length < 2 Or Group.Length > 4 Then Return False
            If Group.Length = 4 And Not Text.RegularExpressions.Regex.IsMatch(Group, "^[0-9]+$") Then Return False
        Next
        Return True
    End Function

    Public Function CheckDisabilityPlate(ByVal CarPlateNo As String) As Boolean
        Return Listed("SELECT COUNT(*) FROM GT_Disability WHERE PlateNo = @PlateNo", "@PlateNo", CarPlateNo)
    End Function

    ''' <summary>A special disability plate (身障專用車牌): Special set in GT_Disability.</summary>
    Public Function CheckDisabilityCarPlateSpecial(ByVal CarPlateNo As String) As Boolean
        Return Listed("SELECT COUNT(*) FROM GT_Disability WHERE PlateNo = @PlateNo AND Special = 1", "@PlateNo", CarPlateNo)
    End Function

    ''' <summary>"1" when the plate's disability card is in force today (EffDate empty or not passed), "0" when it has expired, "" for a plate not listed.</summary>
    Public Function CheckDisabilityEffDate(ByVal CarPlateNo As String) As String
        Dim Rows As DataTable = QueryTable("SELECT EffDate FROM GT_Disability WHERE PlateNo = @PlateNo", "@PlateNo", CarPlateNo)
        If Rows.Rows.Count = 0 Then Return ""
        Dim EffDate As String = Rows.Rows(0)("EffDate").ToString
        Return If(EffDate = "" OrElse EffDate >= Now.ToString("yyyyMMdd"), "1", "0")
    End Function

    ''' <summary>The last day (yyyyMMdd) of the plate's disability card, "" when none.</summary>
    Public Function GetDisabilityDate(ByVal CarPlateNo As String) As String
        Return If(QueryValue("SELECT EffDate FROM GT_Disability WHERE PlateNo = @PlateNo", "@PlateNo", CarPlateNo), "").ToString
    End Function

    ''' <summary>The day (yyyyMMdd) the plate's disability status is cancelled from, "" when none.</summary>
    Public Function GetDisabilityDate_CancelDate(ByVal CarPlateNo As String) As String
        Return If(QueryValue("SELECT CancelDate FROM GT_Disability WHERE PlateNo = @PlateNo", "@PlateNo", CarPlateNo), "").ToString
    End Function

    ''' <summary>"1" while the plate's disability status is not cancelled (before its CancelDate), "0" from then on.</summary>
    Public Function CheckDisabilityCancelDate(ByVal CarPlateNo As String) As String
        Dim CancelDate As String = GetDisabilityDate_CancelDate(CarPlateNo)
        Return If(CancelDate = "" OrElse CancelDate > Now.ToString("yyyyMMdd"), "1", "0")
    End Function

    ''' <summary>The disability table has its cancellation column (an older database may lack it).</summary>
    Public Function CheckGT_DisabilitySchema() As Boolean
        Try
            QueryValue("SELECT COUNT(CancelDate) FROM GT_Disability")
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>A disability parking space: its row in GT_DisabilityParkingSpace.</summary>
    Public Function GetDisabilityParkingSpace(ByVal SectionID As String, ByVal ParkingSpaceNo As String) As Boolean
        Return Listed("SELECT COUNT(*) FROM GT_DisabilityParkingSpace WHERE SectionID = @SectionID AND ParkingSpaceNo = @ParkingSpaceNo", "@SectionID", SectionID, "@ParkingSpaceNo", ParkingSpaceNo)
    End Function

    ''' <summary>
    ''' The free slots a day of a disability plate on the space: FreeSlot of the space's row
    ''' in GT_DisabilityParkingSpace, else of the section's row with an empty ParkingSpaceNo, else 0.
    ''' </summary>
    Public Function GetSectionDisabilitySlot(ByVal SectionID As String, ByVal ParkingSpaceNo As String) As Integer
        Return CInt(If(QueryValue("SELECT FreeSlot FROM GT_DisabilityParkingSpace WHERE SectionID = @SectionID AND (ParkingSpaceNo = @ParkingSpaceNo OR ParkingSpaceNo = '' OR ParkingSpaceNo IS NULL) ORDER BY ParkingSpaceNo DESC", "@SectionID", SectionID, "@ParkingSpaceNo", ParkingSpaceNo), 0))
    End Function

    ''' <summary>The slots stamped today on the plate's disability tickets on the space, leaving out the ticket Barcode2 ("" leaves out none).</summary>
    Public Function GetTicketDisabilitySlot(ByVal SectionID As String, ByVal ParkingSpaceNo As String, ByVal CarPlateNo As String, ByVal Barcode2 As String) As Integer
        Return StampedSlotsToday(SectionID, CarPlateNo, Barcode2, Function(t) t.ParkingSpaceNo = ParkingSpaceNo AndAlso Not t.IsRateTypeNull AndAlso t.RateType = GT_RateRule_RateType.Disability)
    End Function

    ''' <summary>The disability slots the plate used today on the space before the ticket Barcode2: those of its other tickets.</summary>
    Public Function GetTicketDisabilitySlotByBarcode2(ByVal SectionID As String, ByVal ParkingSpaceNo As String, ByVal CarPlateNo As String, ByVal Barcode2 As String) As Integer
        Return GetTicketDisabilitySlot(SectionID, ParkingSpaceNo, CarPlateNo, Barcode2)
    End Function

    ''' <summary>Listed in GT_Luye_CitizenOffer (a resident's car of the kind, CarType M or C): 1, else 0.</summary>
    Public Function Check_Luye_CitizenOffer(ByVal CarPlateNo As String, ByVal CarKind As String) As Integer
        Return CInt(QueryValue("SELECT COUNT(*) FROM GT_Luye_CitizenOffer WHERE PlateNo = @PlateNo AND CarType = @CarKind", "@PlateNo", CarPlateNo, "@CarKind", CarKind))
    End Function

    ''' <summary>An open connection to the database DataPath\(Name).sdf; opening fails when the file is missing.</summary>
    Public Function GetSDFConn(ByVal Name As String) As SqlCeConnection
        Dim Conn As New SqlCeConnection("Data Source=" & DataPath & "\" & Name & ".sdf;password=YOUR_DB_PASSWORD")
        Conn.Open()
        Return Conn
    End Function

#End Region

End Class
