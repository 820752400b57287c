Imports System.Data.SqlServerCe
Imports System.Globalization
Imports System.Net

' The server side: the PDAService web service, FTP, downloads, uploads and data maintenance.
' The web service address and password and the FTP server, user and password are settings
' (WebServiceURL, WebServicePassword, FtpServer as host:port, FtpUser, FtpPassword).
Partial Public Class GT_DataAccessClass

    Private ReadOnly WebserviceLock As New Object

#Region " Web service "

    ''' <summary>The PDAService client at the address of the WebServiceURL setting.</summary>
    Private Function CreateWebService() As WebReference.PDAService
        Dim Service As New WebReference.PDAService()
        Service.Url = GetSetting("WebServiceURL", "")
        Return Service
    End Function

    ''' <summary>The rows that a SQL query gives on the server.</summary>
    Private Function GetServerData(ByVal SQL As String, ByVal Name As String) As DataTable
        Using Service As WebReference.PDAService = CreateWebService()
            Return Service.GetData(SQL, Name, GetSetting("WebServicePassword", "")).Tables(0)
        End Using
    End Function

    ''' <summary>A text value inside SQL for the server, whose GetData takes no parameters.</summary>
    Private Shared Function SqlText(ByVal Value As String) As String
        Return "'" & If(Value, "").Replace("'", "''") & "'"
    End Function

    ''' <summary>Sets the device clock to the server's time (its database is SQLite: datetime()).</summary>
    Public Sub SyncDatetime()
        Try
            Dim Rows As DataTable = GetServerData("SELECT datetime('now', 'localtime') AS ServerTime", "ServerTime")
            Dim ServerTime As Date = Convert.ToDateTime(Rows.Rows(0)("ServerTime"), CultureInfo.InvariantCulture)
            Dim LocalTime As New Device.SYSTEMTIME
            LocalTime.year = CShort(ServerTime.Year)
            LocalTime.month = CShort(ServerTime.Month)
            LocalTime.dayOfWeek = CShort(ServerTime.DayOfWeek)
            LocalTime.day = CShort(ServerTime.Day)
            LocalTime.hour = CShort(ServerTime.Hour)
            LocalTime.minute = CShort(ServerTime.Minute)
            LocalTime.second = CShort(ServerTime.Second)
            Device.SetLocalTime(LocalTime)
        Catch ex As Exception
            Console.WriteLine("SyncDatetime: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>Empties the web cache folder (under the data path here), if there is one.</summary>
    Public Sub ClearTemporaryInternetFiles()
        Dim Folder As String = DataPath & "\Temporary Internet Files"
        Try
            If IO.Directory.Exists(Folder) Then
                For Each FileName As String In IO.Directory.GetFiles(Folder, "*", IO.SearchOption.AllDirectories)
                    IO.File.Delete(FileName)
                Next
            End If
        Catch ex As Exception
            Console.WriteLine("ClearTemporaryInternetFiles: " & ex.ToString)
        End Try
    End Sub

#End Region

#Region " Downloads "

    ''' <summary>Replaces the rows of a local table with those of the server's table of that name.</summary>
    Private Function DownloadTable(ByVal TableName As String) As Boolean
        Return DownloadTable(CE_Connection, TableName)
    End Function

    ''' <summary>The same into a table of another database; False on any failure, which changes nothing.</summary>
    Private Function DownloadTable(ByVal Conn As SqlCeConnection, ByVal TableName As String) As Boolean
        Try
            ReplaceRows(Conn, TableName, GetServerData("SELECT * FROM " & TableName, TableName))
            Return True
        Catch ex As Exception
            Console.WriteLine("Download " & TableName & ": " & ex.ToString)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Inserts rows into a table, each column into the local column of the same name. A column
    ''' that the local table lacks (an older database) is left out.
    ''' </summary>
    Private Sub InsertRows(ByVal Conn As SqlCeConnection, ByVal TableName As String, ByVal Rows As IEnumerable(Of DataRow))
        Dim Local As New DataTable
        Using Adapter As New SqlCeDataAdapter("SELECT * FROM " & TableName & " WHERE 1 = 0", Conn)
            Adapter.Fill(Local)
        End Using
        For Each Row As DataRow In Rows
            Dim Names As New List(Of String)
            Using Cmd As New SqlCeCommand("", Conn)
                For Each Column As DataColumn In Row.Table.Columns
                    If Local.Columns.Contains(Column.ColumnName) Then
                        Cmd.Parameters.AddWithValue("@p" & Names.Count, Row(Column))
                        Names.Add("[" & Column.ColumnName & "]")
                    End If
                Next
                Cmd.CommandText = "INSERT INTO " & TableName & " (" & String.Join(", ", Names) & ") VALUES (" & String.Join(", ", Enumerable.Range(0, Names.Count).Select(Function(i) "@p" & i)) & ")"
                Cmd.ExecuteNonQuery()
            End Using
        Next
    End Sub

    ''' <summary>Replaces all rows of a table with the given ones, in one transaction.</summary>
    Private Sub ReplaceRows(ByVal Conn As SqlCeConnection, ByVal TableName As String, ByVal Rows As DataTable)
        Using Trans = Conn.BeginTransaction()
            Using Cmd As New SqlCeCommand("DELETE FROM " & TableName, Conn)
                Cmd.ExecuteNonQuery()
            End Using
            InsertRows(Conn, TableName, Rows.Rows.Cast(Of DataRow))
            Trans.Commit()
        End Using
    End Sub

    Public Function DownloadEmployee() As Boolean
        Return DownloadTable("GT_Employee")
    End Function

    Public Function DownloadRegion() As Boolean
        Return DownloadTable("GT_Region")
    End Function

    Public Function DownloadSection() As Boolean
        Return DownloadTable("GT_Section")
    End Function

    Public Function DownloadRate() As Boolean
        Return DownloadTable("GT_Rate")
    End Function

    Public Function DownloadParkingSpace() As Boolean
        Return DownloadTable("GT_ParkingSpace")
    End Function

    Public Function DownloadHoliday() As Boolean
        Return DownloadTable("GT_Holiday")
    End Function

    Public Function DownloadVehicleType() As Boolean
        Return DownloadTable("GT_VehicleType")
    End Function

    Public Function DownloadVehicleMake() As Boolean
        Return DownloadTable("GT_VehicleMake")
    End Function

    Public Function DownloadVehicleColor() As Boolean
        Return DownloadTable("GT_VehicleColor")
    End Function

    Public Function DownloadVehicleTypeMoto() As Boolean
        Return DownloadTable("GT_VehicleTypeMoto")
    End Function

    Public Function DownloadVehicleMakeMoto() As Boolean
        Return DownloadTable("GT_VehicleMakeMoto")
    End Function

    Public Function DownloadVehicleColorMoto() As Boolean
        Return DownloadTable("GT_VehicleColorMoto")
    End Function

    Public Function DownloadMonthlyPlate() As Boolean
        Return DownloadTable("GT_Monthly")
    End Function

    Public Function DownloadWarnsPlate() As Boolean
        Return DownloadTable("GT_WarnsPlate")
    End Function

    Public Function DownloadFreeCar() As Boolean
        Return DownloadTable("GT_FreeCar")
    End Function

    Public Function DownloadFreeCar_Area() As Boolean
        Return DownloadTable("GT_FreeCar_Area")
    End Function

    Public Function DownloadDisability() As Boolean
        Return DownloadTable("GT_Disability")
    End Function

    Public Function DownloadDisabilityParkingSpace() As Boolean
        Return DownloadTable("GT_DisabilityParkingSpace")
    End Function

    ''' <summary>
    ''' The cancelled plates go into the two files that CheckCancelCar reads (CancelCarMain in
    ''' \SDMMC\CancelCar.sdf, CancelCarUpdate in \SDMMC\CancelCarUpdate.sdf), made when missing.
    ''' </summary>
    Public Function DownloadCancelCar() As Boolean
        Return DownloadToSdf("\SDMMC\CancelCar.sdf", "CancelCarMain") AndAlso DownloadToSdf("\SDMMC\CancelCarUpdate.sdf", "CancelCarUpdate")
    End Function

    Private Function DownloadToSdf(ByVal SdfPath As String, ByVal TableName As String) As Boolean
        Try
            ' An empty file is an empty database.
            If Not IO.File.Exists(SdfPath) Then IO.File.WriteAllBytes(SdfPath, New Byte() {})
            Using Conn As New SqlCeConnection("Data Source=" & SdfPath & ";password=YOUR_DB_PASSWORD")
                Conn.Open()
                Using Cmd As New SqlCeCommand("CREATE TABLE IF NOT EXISTS " & TableName & " ([CarNo] NVARCHAR(100), [ZipCode] NVARCHAR(100))", Conn)
                    Cmd.ExecuteNonQuery()
                End Using
                Return DownloadTable(Conn, TableName)
            End Using
        Catch ex As Exception
            Console.WriteLine("Download " & TableName & ": " & ex.ToString)
            Return False
        End Try
    End Function

    Public Function DownloadTaxBureau() As Boolean
        Return DownloadTable("GT_TaxBureau")
    End Function

    Public Function DownloadStampTicketLock() As Boolean
        Return DownloadTable("GT_StampTicketLock")
    End Function

    Public Function DownloadSectionMoto() As Boolean
        Return DownloadTable("GT_SectionMoto")
    End Function

    Public Function DownloadLuye_CitizenOffer() As Boolean
        Return DownloadTable("GT_Luye_CitizenOffer")
    End Function

    Public Function DownloadLuye_Section() As Boolean
        Return DownloadTable("GT_Luye_Section")
    End Function

    Public Function DownloadFreeCar_Journalist() As Boolean
        Return DownloadTable("GT_FreeCar_Journalist")
    End Function

    ''' <summary>
    ''' The Luye tickets: all of them replace the local ones, or, incremental, the server's tickets
    ''' not yet held (by Barcode2) are added.
    ''' </summary>
    Public Function DownloadLuye_Ticket(ByVal Incremental As Boolean) As Boolean
        If Not Incremental Then Return DownloadTable("GT_Luye_Ticket")
        Try
            Dim Rows As DataTable = GetServerData("SELECT * FROM GT_Luye_Ticket", "GT_Luye_Ticket")
            Dim NewRows As New List(Of DataRow)
            For Each Row As DataRow In Rows.Rows
                If CInt(QueryValue("SELECT COUNT(*) FROM GT_Luye_Ticket WHERE Barcode2 = @Barcode2", "@Barcode2", Row("Barcode2"))) = 0 Then NewRows.Add(Row)
            Next
            Using Trans = CE_Connection.BeginTransaction()
                InsertRows(CE_Connection, "GT_Luye_Ticket", NewRows)
                Trans.Commit()
            End Using
            Return True
        Catch ex As Exception
            Console.WriteLine("Download GT_Luye_Ticket: " & ex.ToString)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' The server's SQL patch for this machine (GT_Patch rows of its MachineID or of ALL, in
    ''' PatchID order), as RunSQL reads it; Nothing when there is none or the server can't be read.
    ''' </summary>
    Public Function DownloadPatch() As IO.StreamReader
        Try
            Dim Rows As DataTable = GetServerData("SELECT PatchSQL FROM GT_Patch WHERE MachineID = " & SqlText(MachineID) & " OR MachineID = 'ALL' ORDER BY PatchID", "GT_Patch")
            If Rows.Rows.Count = 0 Then Return Nothing
            Dim Script As New Text.StringBuilder
            For Each Row As DataRow In Rows.Rows
                Script.AppendLine(Row("PatchSQL").ToString)
            Next
            Return New IO.StreamReader(New IO.MemoryStream(Text.Encoding.UTF8.GetBytes(Script.ToString)))
        Catch ex As Exception
            Console.WriteLine("DownloadPatch: " & ex.ToString)
            Return Nothing
        End Try
    End Function

    ''' <summary>The number of rows of a table, as text ("0" when it can't be read).</summary>
    Public Function CalculateTable(ByVal Conn As SqlCeConnection, ByVal TableName As String) As String
        Dim WasOpen As Boolean = Conn.State = ConnectionState.Open
        Try
            If Not WasOpen Then Conn.Open()
            Using Cmd As New SqlCeCommand("SELECT COUNT(*) FROM " & TableName, Conn)
                Return Cmd.ExecuteScalar().ToString
            End Using
        Catch ex As Exception
            Console.WriteLine("CalculateTable " & TableName & ": " & ex.ToString)
            Return "0"
        Finally
            If Not WasOpen Then Conn.Close()
        End Try
    End Function

    Public Function CalculateCancelCarMainTable() As String
        Using Conn As New SqlCeConnection("Data Source=\SDMMC\CancelCar.sdf;password=YOUR_DB_PASSWORD")
            Return CalculateTable(Conn, "CancelCarMain")
        End Using
    End Function

    Public Function CalculateTheftCarMainTable() As String
        Return CalculateTable(GetSDFConn("TheftCar"), "LostCarMain")
    End Function

    Public Function CalculateTheftCarUpdateTable() As String
        Return CalculateTable(GetSDFConn("TheftCarUpdate"), "LostCarUpdate")
    End Function

    ''' <summary>
    ''' Asks the server about a plate in a Luye section: "nonLicense|hasLicense", the number of
    ''' Luye tickets already issued to the plate in that section and the number of its entries in
    ''' the county residents' list for that car type. "" when the server can't be asked.
    ''' </summary>
    Public Function Check_Luye_Info_WS(ByVal SectionID As String, ByVal CarPlateNo As String, ByVal CarKind As String) As String
        Try
            Dim Rows As DataTable = GetServerData("SELECT (SELECT COUNT(*) FROM GT_Luye_Ticket WHERE SectionID = " & SqlText(SectionID) & " AND PlateNo = " & SqlText(CarPlateNo) & ") AS nonLicense, " &
                                                  "(SELECT COUNT(*) FROM GT_Luye_CitizenOffer WHERE PlateNo = " & SqlText(CarPlateNo) & " AND CarType = " & SqlText(CarKind) & ") AS hasLicense", "Luye_Info")
            Return Rows.Rows(0)("nonLicense").ToString & "|" & Rows.Rows(0)("hasLicense").ToString
        Catch ex As Exception
            Console.WriteLine("Check_Luye_Info_WS: " & ex.ToString)
            Return ""
        End Try
    End Function

#End Region

#Region " Uploads "

    ''' <summary>
    ''' Sends the tickets not yet uploaded to the web service, one WriteData per parking day into
    ''' yyyyMMdd_MachineID.txt, one JoinTicketFieldData line per ticket, then marks them uploaded
    ''' and saves. One run at a time: the minute timer and the settings button both call it.
    ''' </summary>
    Public Sub SendWebserviceProcess()
        SyncLock WebserviceLock
            Try
                Dim Pending As New List(Of GT_DataSet.GT_TicketRow)
                SyncLock GTData.GT_Ticket
                    For Each Ticket As GT_DataSet.GT_TicketRow In GTData.GT_Ticket
                        If Ticket.RowState <> DataRowState.Deleted AndAlso (Ticket.IsWebserviceUploadedNull OrElse Not Ticket.WebserviceUploaded) Then
                            Pending.Add(Ticket)
                        End If
                    Next
                End SyncLock
                If Pending.Count = 0 Then Return

                Using Service As WebReference.PDAService = CreateWebService()
                    For Each Day In Pending.GroupBy(Function(t) t.ParkingDate.ToString("yyyyMMdd"))
                        Dim Data As New Text.StringBuilder
                        For Each Ticket As GT_DataSet.GT_TicketRow In Day
                            Data.Append(JoinTicketFieldData(Ticket) & Environment.NewLine)
                        Next
                        Service.WriteData(Day.Key & "_" & MachineID & ".txt", Data.ToString)
                        SyncLock GTData.GT_Ticket
                            For Each Ticket As GT_DataSet.GT_TicketRow In Day
                                Ticket.WebserviceUploaded = True
                            Next
                        End SyncLock
                        UpdateDB()
                    Next
                End Using
            Catch ex As Exception
                Console.WriteLine("SendWebserviceProcess: " & ex.ToString)
            End Try
        End SyncLock
    End Sub

    Private Function FtpRequest(ByVal RemotePath As String, ByVal Method As String) As FtpWebRequest
        Dim Request As FtpWebRequest = CType(WebRequest.Create("ftp://" & GetSetting("FtpServer", "") & "/" & RemotePath), FtpWebRequest)
        Request.Method = Method
        Request.Credentials = New NetworkCredential(GetSetting("FtpUser", ""), GetSetting("FtpPassword", ""))
        Request.UseBinary = True
        Request.UsePassive = True
        Request.KeepAlive = False
        Return Request
    End Function

    Private Sub FtpUpload(ByVal LocalPath As String, ByVal RemotePath As String)
        Dim Data() As Byte = IO.File.ReadAllBytes(LocalPath)
        Dim Request As FtpWebRequest = FtpRequest(RemotePath, WebRequestMethods.Ftp.UploadFile)
        Request.ContentLength = Data.Length
        Using Stream As IO.Stream = Request.GetRequestStream()
            Stream.Write(Data, 0, Data.Length)
        End Using
        Request.GetResponse().Close()
    End Sub

    ''' <summary>Makes a folder on the FTP server; one that is there already stays.</summary>
    Private Sub FtpMakeDirectory(ByVal RemotePath As String)
        Try
            FtpRequest(RemotePath, WebRequestMethods.Ftp.MakeDirectory).GetResponse().Close()
        Catch ex As WebException
        End Try
    End Sub

    ''' <summary>Downloads a file from the FTP server into the data path, replacing it only when the whole file arrived.</summary>
    Public Function FtpDownloadDBFile(ByVal FileName As String) As Boolean
        Dim Target As String = DataPath & "\" & FileName
        Dim Part As String = Target & ".download"
        Try
            Using Response As WebResponse = FtpRequest(FileName, WebRequestMethods.Ftp.DownloadFile).GetResponse()
                Using Source As IO.Stream = Response.GetResponseStream(), Output As IO.Stream = IO.File.Create(Part)
                    Source.CopyTo(Output)
                End Using
            End Using
            If IO.File.Exists(Target) Then IO.File.Delete(Target)
            IO.File.Move(Part, Target)
            Return True
        Catch ex As Exception
            Console.WriteLine("FtpDownloadDBFile " & FileName & ": " & ex.ToString)
            If IO.File.Exists(Part) Then IO.File.Delete(Part)
            Return False
        End Try
    End Function

    ''' <summary>Uploads today's ticket files (yyyyMMdd_MachineID.txt and its _2.txt) into TicketData on the FTP server.</summary>
    Public Function FtpUploadTicketFile() As Boolean
        Dim Uploaded As Boolean = False
        Try
            For Each FileName As String In New String() {Now.ToString("yyyyMMdd") & "_" & MachineID & ".txt", Now.ToString("yyyyMMdd") & "_" & MachineID & "_2.txt"}
                Dim LocalPath As String = DataPath & "\TicketData\" & FileName
                If IO.File.Exists(LocalPath) Then
                    FtpMakeDirectory("TicketData")
                    FtpUpload(LocalPath, "TicketData/" & FileName)
                    Uploaded = True
                End If
            Next
            Return Uploaded
        Catch ex As Exception
            Console.WriteLine("FtpUploadTicketFile: " & ex.ToString)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Uploads every photo of today's folder (Photo\ROC year and MMdd\HH\) into the same folders
    ''' on the FTP server, reporting (files done, all files) as it goes.
    ''' </summary>
    Public Function FtpUploadPictureFile(ByVal Progress As Action(Of Integer, Integer)) As Boolean
        Dim Day As String = (Now.Year - 1911).ToString & Now.ToString("MMdd")
        Dim Folder As String = DataPath & "\Photo\" & Day
        Try
            Dim HourFolders() As String = If(IO.Directory.Exists(Folder), IO.Directory.GetDirectories(Folder), New String() {})
            Dim Total As Integer = HourFolders.Sum(Function(f) IO.Directory.GetFiles(f).Length)
            Dim Done As Integer = 0
            Progress(0, Total)
            If Total > 0 Then
                FtpMakeDirectory("Photo")
                FtpMakeDirectory("Photo/" & Day)
            End If
            For Each HourFolder As String In HourFolders
                Dim Remote As String = "Photo/" & Day & "/" & IO.Path.GetFileName(HourFolder)
                FtpMakeDirectory(Remote)
                For Each FileName As String In IO.Directory.GetFiles(HourFolder)
                    FtpUpload(FileName, Remote & "/" & IO.Path.GetFileName(FileName))
                    Done += 1
                    Progress(Done, Total)
                Next
            Next
            Return True
        Catch ex As Exception
            Console.WriteLine("FtpUploadPictureFile: " & ex.ToString)
            Return False
        End Try
    End Function

#End Region

#Region " Data maintenance "

    ''' <summary>
    ''' The weekly update of the ET data (更新昱通資料庫): fetches the bank-payment plate list from
    ''' BankPaymentCsvURL into the Patch folder, where the next start loads it (RunBankPaymentCSV).
    ''' </summary>
    Public Sub ETUpdate()
        Dim URL As String = BankPaymentCsvURL
        If URL = "" Then
            Console.WriteLine("ETUpdate: no BankPaymentCsvURL")
            Return
        End If
        Dim Target As String = DataPath & "\Patch\" & URL.Split("/"c).Last
        Try
            IO.Directory.CreateDirectory(DataPath & "\Patch")
            Using Client As New WebClient
                Client.Credentials = New NetworkCredential(GetSetting("FtpUser", ""), GetSetting("FtpPassword", ""))
                Client.DownloadFile(URL, Target & ".download")
            End Using
            If IO.File.Exists(Target) Then IO.File.Delete(Target)
            IO.File.Move(Target & ".download", Target)
        Catch ex As Exception
            Console.WriteLine("ETUpdate: " & ex.ToString)
            If IO.File.Exists(Target & ".download") Then IO.File.Delete(Target & ".download")
        End Try
    End Sub

    ''' <summary>
    ''' Deletes the photo folders (Photo\ROC date, e.g. 1150101 for 2026-01-01) and the ticket
    ''' files (TicketData\yyyyMMdd_…) of the days more than Days days before today.
    ''' </summary>
    Public Sub FlashStorageCleanUp(ByVal Days As Integer)
        Dim Oldest As Date = Today.AddDays(-Days)
        Dim Day As Date
        Try
            If IO.Directory.Exists(DataPath & "\Photo") Then
                For Each Folder As String In IO.Directory.GetDirectories(DataPath & "\Photo")
                    Dim Name As String = IO.Path.GetFileName(Folder)
                    If Name.Length > 4 AndAlso IsNumeric(Name) AndAlso
                       Date.TryParseExact((CInt(Name.Substring(0, Name.Length - 4)) + 1911).ToString & Name.Substring(Name.Length - 4), "yyyyMMdd", CultureInfo.InvariantCulture, DateTimeStyles.None, Day) AndAlso
                       Day < Oldest Then
                        IO.Directory.Delete(Folder, True)
                    End If
                Next
            End If
            If IO.Directory.Exists(DataPath & "\TicketData") Then
                For Each FileName As String In IO.Directory.GetFiles(DataPath & "\TicketData")
                    Dim Name As String = IO.Path.GetFileName(FileName)
                    If Name.Length > 8 AndAlso Date.TryParseExact(Name.Substring(0, 8), "yyyyMMdd", CultureInfo.InvariantCulture, DateTimeStyles.None, Day) AndAlso Day < Oldest Then
                        IO.File.Delete(FileName)
                    End If
                Next
            End If
        Catch ex As Exception
            Console.WriteLine("FlashStorageCleanUp: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>The monthly plates, one a line.</summary>
    Public Function MonthlyPlateList() As String
        Dim Plates As New List(Of String)
        For Each Row As DataRow In QueryTable("SELECT DISTINCT PlateNo FROM GT_Monthly ORDER BY PlateNo").Rows
            Plates.Add(Row("PlateNo").ToString)
        Next
        Return String.Join(Environment.NewLine, Plates)
    End Function

#End Region

End Class
