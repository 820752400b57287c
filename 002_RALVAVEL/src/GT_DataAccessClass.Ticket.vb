Imports System.Data.SqlServerCe

' Tickets, rate rules, printing and the plate checks of the new-ticket and continuation flows.
Partial Public Class GT_DataAccessClass

    Public Function GetRateRules(ByVal ParkingTime As DateTime, ByVal BlockID As String, ByVal IsDisability As Boolean, ByVal IsMonthly As Boolean, ByVal TicketSlot As Integer, ByVal SectionID As String, ByVal ParkingSpaceNo As String) As GT_DataSet.GT_RateRow()
        Throw New NotImplementedException("GetRateRules: rate rules issue")
    End Function

    Public Function GetRateRules(ByVal ParkingDate As String, ByVal Minute As Integer, ByVal BlockID As String, ByVal IsDisability As Boolean, ByVal IsMonthly As Boolean, ByVal TicketSlot As Integer, ByVal SectionID As String, ByVal ParkingSpaceNo As String, ByVal IsFreeCar As Boolean, ByVal FreeCarSlot As Integer, ByVal IsJournalist As Boolean, ByVal JournalistSlot As Integer) As GT_DataSet.GT_RateRow()
        Throw New NotImplementedException("GetRateRules: rate rules issue")
    End Function

    Public Function CreateNewTicket(ByVal ParkingTime As DateTime, ByVal RegionID As String, ByVal SectionID As String, ByVal ParkingSpaceNo As String, ByVal IsDisability As Boolean, ByVal IsMonthly As Boolean, ByVal FromSlot As Integer, ByVal ToSlot As Integer, ByVal CarPlateNo As String, ByVal CarMake As String, ByVal CarColor As String, ByVal CarType As String) As GT_DataSet.GT_TicketRow
        Throw New NotImplementedException("CreateNewTicket: new ticket issue")
    End Function

    Public Sub PrintTicket(ByVal Ticket As GT_DataSet.GT_TicketRow)
        Throw New NotImplementedException("PrintTicket: new ticket issue")
    End Sub

    Public Sub SaveTicket(ByVal state As Object)
        Throw New NotImplementedException("SaveTicket: new ticket issue")
    End Sub

    Public Sub WriteTicketToFile(ByVal Ticket As GT_DataSet.GT_TicketRow)
        Throw New NotImplementedException("WriteTicketToFile: new ticket issue")
    End Sub

    Public Function JoinTicketFieldData(ByVal Ticket As GT_DataSet.GT_TicketRow) As String
        Throw New NotImplementedException("JoinTicketFieldData: new ticket issue")
    End Function

    Public Function GetTicketByPlate(ByVal RegionID As String, ByVal SectionID As String, ByVal ParkingSpaceNo As String, ByVal CarPlateNo As String) As GT_DataSet.GT_TicketRow
        Throw New NotImplementedException("GetTicketByPlate: new ticket issue")
    End Function

    Public Function GetTicketByB2(ByVal Barcode2 As String) As GT_DataSet.GT_TicketRow
        Throw New NotImplementedException("GetTicketByB2: continuation issue")
    End Function

    Public Function FindNextTimeSlot(ByVal Ticket As GT_DataSet.GT_TicketRow) As Integer
        Throw New NotImplementedException("FindNextTimeSlot: continuation issue")
    End Function

    Public Function FindMustStampTime(ByVal Ticket As GT_DataSet.GT_TicketRow) As String
        Throw New NotImplementedException("FindMustStampTime: continuation issue")
    End Function

    Public Function FindMustStampMoney(ByVal Ticket As GT_DataSet.GT_TicketRow) As Integer
        Throw New NotImplementedException("FindMustStampMoney: continuation issue")
    End Function

    Public Function StampCount(ByVal Ticket As GT_DataSet.GT_TicketRow) As Integer
        Throw New NotImplementedException("StampCount: continuation issue")
    End Function

    Public Function CalculateDisabilityDiscount(ByVal ParkingDate As String, ByVal Minute As Integer, ByVal BlockID As String, ByVal TimeSlot As Integer, ByVal FreeSlot As Integer, ByVal SectionID As String, ByVal ParkingSpaceNo As String) As Integer
        Throw New NotImplementedException("CalculateDisabilityDiscount: continuation issue")
    End Function

    Public Sub InsertGTTicket2(ByVal Barcode2 As String, ByVal Slot As Integer, ByVal StampTime As Integer, ByVal EmpID As String)
        Throw New NotImplementedException("InsertGTTicket2: audit issue")
    End Sub

    Public Sub WriteGTTicket2(ByVal Barcode2 As String, ByVal Slot As Integer, ByVal StampTime As Integer, ByVal EmpID As String)
        Throw New NotImplementedException("WriteGTTicket2: audit issue")
    End Sub

    Public Function CheckTaxBureau(ByVal CarPlateNo As String) As String
        Throw New NotImplementedException("CheckTaxBureau: plate checks issue")
    End Function

    Public Function CheckWarnsPlate(ByVal CarPlateNo As String) As Boolean
        Throw New NotImplementedException("CheckWarnsPlate: plate checks issue")
    End Function

    Public Function CheckFreeCar(ByVal SectionID As String, ByVal ParkingSpaceNo As String, ByVal CarPlateNo As String) As Boolean
        Throw New NotImplementedException("CheckFreeCar: plate checks issue")
    End Function

    Public Function GetFreeCarSlot() As Integer
        Throw New NotImplementedException("GetFreeCarSlot: plate checks issue")
    End Function

    Public Function GetTicketFreeCarSlot(ByVal SectionID As String, ByVal CarPlateNo As String, ByVal Barcode2 As String) As Integer
        Throw New NotImplementedException("GetTicketFreeCarSlot: plate checks issue")
    End Function

    Public Function CheckFreeCar_Journalist(ByVal CarPlateNo As String, ByVal CarKind As String) As Boolean
        Throw New NotImplementedException("CheckFreeCar_Journalist: plate checks issue")
    End Function

    Public Function GetFreeCar_Journalist_Slot() As Integer
        Throw New NotImplementedException("GetFreeCar_Journalist_Slot: plate checks issue")
    End Function

    Public Function GetTicketFreeCar_Journalist_Slot(ByVal SectionID As String, ByVal CarPlateNo As String, ByVal Barcode2 As String) As Integer
        Throw New NotImplementedException("GetTicketFreeCar_Journalist_Slot: plate checks issue")
    End Function

    Public Function CheckMotorYN(ByVal CarType As String) As Boolean
        Throw New NotImplementedException("CheckMotorYN: plate checks issue")
    End Function

    Public Function CheckMotorCharge(ByVal ParkingDate As String, ByVal RegionID As String, ByVal CarPlateNo As String) As Boolean
        Throw New NotImplementedException("CheckMotorCharge: plate checks issue")
    End Function

    Public Function CheckMonthlyPlate(ByVal CarPlateNo As String, ByVal SectionID As String) As Boolean
        Throw New NotImplementedException("CheckMonthlyPlate: plate checks issue")
    End Function

    Public Function ChkCarNo_AllCarType(ByVal CarPlateNo As String, ByVal CarType As String) As Boolean
        Throw New NotImplementedException("ChkCarNo_AllCarType: plate checks issue")
    End Function

    Public Function CheckDisabilityPlate(ByVal CarPlateNo As String) As Boolean
        Throw New NotImplementedException("CheckDisabilityPlate: plate checks issue")
    End Function

    Public Function CheckDisabilityCarPlateSpecial(ByVal CarPlateNo As String) As Boolean
        Throw New NotImplementedException("CheckDisabilityCarPlateSpecial: plate checks issue")
    End Function

    Public Function CheckDisabilityEffDate(ByVal CarPlateNo As String) As String
        Throw New NotImplementedException("CheckDisabilityEffDate: plate checks issue")
    End Function

    Public Function GetDisabilityDate(ByVal CarPlateNo As String) As String
        Throw New NotImplementedException("GetDisabilityDate: plate checks issue")
    End Function

    Public Function GetDisabilityDate_CancelDate(ByVal CarPlateNo As String) As String
        Throw New NotImplementedException("GetDisabilityDate_CancelDate: plate checks issue")
    End Function

    Public Function CheckDisabilityCancelDate(ByVal CarPlateNo As String) As String
        Throw New NotImplementedException("CheckDisabilityCancelDate: plate checks issue")
    End Function

    Public Function CheckGT_DisabilitySchema() As Boolean
        Throw New NotImplementedException("CheckGT_DisabilitySchema: plate checks issue")
    End Function

    Public Function GetDisabilityParkingSpace(ByVal SectionID As String, ByVal ParkingSpaceNo As String) As Boolean
        Throw New NotImplementedException("GetDisabilityParkingSpace: plate checks issue")
    End Function

    Public Function GetSectionDisabilitySlot(ByVal SectionID As String, ByVal ParkingSpaceNo As String) As Integer
        Throw New NotImplementedException("GetSectionDisabilitySlot: plate checks issue")
    End Function

    Public Function GetTicketDisabilitySlot(ByVal SectionID As String, ByVal ParkingSpaceNo As String, ByVal CarPlateNo As String, ByVal Barcode2 As String) As Integer
        Throw New NotImplementedException("GetTicketDisabilitySlot: plate checks issue")
    End Function

    Public Function GetTicketDisabilitySlotByBarcode2(ByVal SectionID As String, ByVal ParkingSpaceNo As String, ByVal CarPlateNo As String, ByVal Barcode2 As String) As Integer
        Throw New NotImplementedException("GetTicketDisabilitySlotByBarcode2: continuation issue")
    End Function

    Public Function Check_Luye_CitizenOffer(ByVal CarPlateNo As String, ByVal CarKind As String) As Integer
        Throw New NotImplementedException("Check_Luye_CitizenOffer: plate checks issue")
    End Function

    Public Function GetSDFConn(ByVal Name As String) As SqlCeConnection
        Throw New NotImplementedException("GetSDFConn: plate checks issue")
    End Function

End Class
