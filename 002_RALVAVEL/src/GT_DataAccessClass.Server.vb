Imports System.Data.SqlServerCe

' The server side: the PDAService web service, FTP, downloads, uploads and data maintenance.
Partial Public Class GT_DataAccessClass

    Public Sub SyncDatetime()
        Throw New NotImplementedException("SyncDatetime: server issue")
    End Sub

    Public Sub ClearTemporaryInternetFiles()
        Throw New NotImplementedException("ClearTemporaryInternetFiles: server issue")
    End Sub

    Public Function DownloadEmployee() As Boolean
        Throw New NotImplementedException("DownloadEmployee: server issue")
    End Function

    Public Function DownloadRegion() As Boolean
        Throw New NotImplementedException("DownloadRegion: server issue")
    End Function

    Public Function DownloadSection() As Boolean
        Throw New NotImplementedException("DownloadSection: server issue")
    End Function

    Public Function DownloadRate() As Boolean
        Throw New NotImplementedException("DownloadRate: server issue")
    End Function

    Public Function DownloadParkingSpace() As Boolean
        Throw New NotImplementedException("DownloadParkingSpace: server issue")
    End Function

    Public Function DownloadHoliDay() As Boolean
        Throw New NotImplementedException("DownloadHoliDay: server issue")
    End Function

    Public Function DownloadVehicleType() As Boolean
        Throw New NotImplementedException("DownloadVehicleType: server issue")
    End Function

    Public Function DownloadVehicleMake() As Boolean
        Throw New NotImplementedException("DownloadVehicleMake: server issue")
    End Function

    Public Function DownloadVehicleColor() As Boolean
        Throw New NotImplementedException("DownloadVehicleColor: server issue")
    End Function

    Public Function DownloadVehicleTypeMoto() As Boolean
        Throw New NotImplementedException("DownloadVehicleTypeMoto: server issue")
    End Function

    Public Function DownloadVehicleMakeMoto() As Boolean
        Throw New NotImplementedException("DownloadVehicleMakeMoto: server issue")
    End Function

    Public Function DownloadVehicleColorMoto() As Boolean
        Throw New NotImplementedException("DownloadVehicleColorMoto: server issue")
    End Function

    Public Function DownloadMonthlyPlate() As Boolean
        Throw New NotImplementedException("DownloadMonthlyPlate: server issue")
    End Function

    Public Function DownloadWarnsPlate() As Boolean
        Throw New NotImplementedException("DownloadWarnsPlate: server issue")
    End Function

    Public Function DownloadFreeCar() As Boolean
        Throw New NotImplementedException("DownloadFreeCar: server issue")
    End Function

    Public Function DownloadFreeCar_Area() As Boolean
        Throw New NotImplementedException("DownloadFreeCar_Area: server issue")
    End Function

    Public Function DownloadDisability() As Boolean
        Throw New NotImplementedException("DownloadDisability: server issue")
    End Function

    Public Function DownloadDisabilityParkingSpace() As Boolean
        Throw New NotImplementedException("DownloadDisabilityParkingSpace: server issue")
    End Function

    Public Function DownloadCancelCar() As Boolean
        Throw New NotImplementedException("DownloadCancelCar: server issue")
    End Function

    Public Function DownloadTaxBureau() As Boolean
        Throw New NotImplementedException("DownloadTaxBureau: server issue")
    End Function

    Public Function DownloadStampTicketLock() As Boolean
        Throw New NotImplementedException("DownloadStampTicketLock: server issue")
    End Function

    Public Function DownloadSectionMoto() As Boolean
        Throw New NotImplementedException("DownloadSectionMoto: server issue")
    End Function

    Public Function DownloadLuye_CitizenOffer() As Boolean
        Throw New NotImplementedException("DownloadLuye_CitizenOffer: server issue")
    End Function

    Public Function DownloadLuye_Section() As Boolean
        Throw New NotImplementedException("DownloadLuye_Section: server issue")
    End Function

    Public Function DownloadFreeCar_Journalist() As Boolean
        Throw New NotImplementedException("DownloadFreeCar_Journalist: server issue")
    End Function

    Public Function DownloadLuye_Ticket(ByVal Incremental As Boolean) As Boolean
        Throw New NotImplementedException("DownloadLuye_Ticket: server issue")
    End Function

    Public Function DownloadPatch() As IO.StreamReader
        Throw New NotImplementedException("DownloadPatch: server issue")
    End Function

    Public Function CalculateTable(ByVal Conn As SqlCeConnection, ByVal TableName As String) As String
        Throw New NotImplementedException("CalculateTable: server issue")
    End Function

    Public Function CalculateCancelCarMainTable() As String
        Throw New NotImplementedException("CalculateCancelCarMainTable: server issue")
    End Function

    Public Function CalculateTheftCarMainTable() As String
        Throw New NotImplementedException("CalculateTheftCarMainTable: server issue")
    End Function

    Public Function CalculateTheftCarUpdateTable() As String
        Throw New NotImplementedException("CalculateTheftCarUpdateTable: server issue")
    End Function

    Public Function Check_Luye_Info_WS(ByVal SectionID As String, ByVal CarPlateNo As String, ByVal CarKind As String) As String
        Throw New NotImplementedException("Check_Luye_Info_WS: server issue")
    End Function

    Public Sub SendWebserviceProcess()
        Throw New NotImplementedException("SendWebserviceProcess: server issue")
    End Sub

    Public Function FtpDownloadDBFile(ByVal FileName As String) As Boolean
        Throw New NotImplementedException("FtpDownloadDBFile: server issue")
    End Function

    Public Function FtpUploadTicketFile() As Boolean
        Throw New NotImplementedException("FtpUploadTicketFile: server issue")
    End Function

    Public Function FtpUploadPictureFile(ByVal Progress As Action(Of Integer, Integer)) As Boolean
        Throw New NotImplementedException("FtpUploadPictureFile: server issue")
    End Function

    Public Sub ETUpdate()
        Throw New NotImplementedException("ETUpdate: server issue")
    End Sub

    Public Sub FlashStorageCleanUp(ByVal Days As Integer)
        Throw New NotImplementedException("FlashStorageCleanUp: server issue")
    End Sub

    Public Function MonthlyPlateList() As String
        Throw New NotImplementedException("MonthlyPlateList: server issue")
    End Function

End Class
