Imports System.Data.SqlServerCe
Imports System.Text.RegularExpressions

''' <summary>
''' The data layer every screen calls: the main database (GTTxx.sdf), the settings kept in its
''' GT_System table, the reference tables loaded into a GT_DataSet, the login and the printer.
''' </summary>
Partial Public Class GT_DataAccessClass

    Public Enum GT_RateRule_RateType
        Disability = 4
        Free = 5
    End Enum

    Public Shared SqlCeDataPath As String
    Public Shared ROAD_RATE_ID As String
    Public Shared max60data As New Dictionary(Of String, Boolean)

    Public CE_Connection As SqlCeConnection
    Public DataPath As String
    Public Printer As LHP30B_Printer
    Public IsInitialized As Boolean = False

    Private GTData As New GT_DataSet
    Private TicketAdapter As SqlCeDataAdapter
    Private LuyeSection As DataTable

    Private LoginID As String = ""
    Private LoginName As String = ""
    Private LoginDate As Date

    ''' <summary>Minutes since midnight as "HH:mm"; 570 gives "09:30".</summary>
    Public Shared Function Time(ByVal Minutes As Integer) As String
        Return (Minutes \ 60).ToString("00") & ":" & (Minutes Mod 60).ToString("00")
    End Function

    ''' <summary>
    ''' Opens the database named in GT_DataDir.txt. Its folder is the data path of the photos, the
    ''' ticket files, the patches and the theft-car databases.
    ''' </summary>
    Public Sub New(ByVal SdfPath As String)
        DataPath = IO.Path.GetDirectoryName(SdfPath)
        CE_Connection = New SqlCeConnection("Data Source=" & SdfPath & ";password=YOUR_DB_PASSWORD")
        CE_Connection.Open()
        ' A new, empty database gets its tables before anything is read from it.
        VerifyDB()

        Fill(GTData.GT_Region, "SELECT * FROM GT_Region")
        Fill(GTData.GT_Section, "SELECT * FROM GT_Section")
        Fill(GTData.GT_VehicleType, "SELECT * FROM GT_VehicleType")
        Fill(GTData.GT_VehicleMake, "SELECT * FROM GT_VehicleMake")
        Fill(GTData.GT_VehicleColor, "SELECT * FROM GT_VehicleColor")

        Printer = New LHP30B_Printer(PrinterMacAddress, GetSetting("PrinterPassword", ""), MaxTicketSlot)
    End Sub

    ''' <summary>
    ''' Runs on a pool thread after the main window is first painted: loads the tables that the
    ''' ticket screens and the statistics need, then reports the data layer ready.
    ''' </summary>
    Public Sub PostStartInit()
        Try
            Fill(GTData.GT_ParkingSpace, "SELECT * FROM GT_ParkingSpace")
            Fill(GTData.GT_Holiday, "SELECT * FROM GT_Holiday")
            Fill(GTData.GT_Employee, "SELECT * FROM GT_Employee")
            Init_Luye_Info()
            TicketAdapter = CreateAdapter("GT_Ticket", "Barcode2")
            TicketAdapter.Fill(GTData.GT_Ticket)
        Catch ex As Exception
            Console.WriteLine(ex.ToString)
        Finally
            IsInitialized = True
        End Try
    End Sub

    Private Sub Fill(ByVal Table As DataTable, ByVal SQL As String)
        Using Adapter As New SqlCeDataAdapter(SQL, CE_Connection)
            Table.Clear()
            Adapter.Fill(Table)
        End Using
    End Sub

    ''' <summary>An adapter over a whole table, with insert and update commands for every column.</summary>
    Private Function CreateAdapter(ByVal TableName As String, ByVal KeyColumn As String) As SqlCeDataAdapter
        Dim Adapter As New SqlCeDataAdapter("SELECT * FROM " & TableName, CE_Connection)
        Dim Columns As New List(Of String)
        For Each Column As DataColumn In GTData.Tables(TableName).Columns
            Columns.Add(Column.ColumnName)
        Next
        Adapter.InsertCommand = New SqlCeCommand("INSERT INTO " & TableName & " (" & String.Join(", ", Columns) & ") VALUES (@" & String.Join(", @", Columns) & ")", CE_Connection)
        Adapter.UpdateCommand = New SqlCeCommand("UPDATE " & TableName & " SET " & String.Join(", ", Columns.Select(Function(c) c & " = @" & c)) & " WHERE " & KeyColumn & " = @Original_" & KeyColumn, CE_Connection)
        For Each Column As String In Columns
            Adapter.InsertCommand.Parameters.Add(New SqlCeParameter("@" & Column, SqlDbType.NVarChar, 0, ParameterDirection.Input, True, 0, 0, Column, DataRowVersion.Current, Nothing))
            Adapter.UpdateCommand.Parameters.Add(New SqlCeParameter("@" & Column, SqlDbType.NVarChar, 0, ParameterDirection.Input, True, 0, 0, Column, DataRowVersion.Current, Nothing))
        Next
        Adapter.UpdateCommand.Parameters.Add(New SqlCeParameter("@Original_" & KeyColumn, SqlDbType.NVarChar, 0, ParameterDirection.Input, True, 0, 0, KeyColumn, DataRowVersion.Original, Nothing))
        Return Adapter
    End Function

#Region " Database "

    ''' <summary>Creates every table of the shipped schema (GT_Schema.sql beside the program) that the database lacks.</summary>
    Public Sub VerifyDB()
        Using Schema As New IO.StreamReader(Device.GetAppPath() & "\GT_Schema.sql")
            RunSQL(Schema)
        End Using
    End Sub

    ''' <summary>Runs a SQL script, one statement at a time; statements end with ';' at the end of a line.</summary>
    Public Sub RunSQL(ByVal Reader As IO.StreamReader)
        For Each Statement As String In Regex.Split(Reader.ReadToEnd(), ";[ \t]*\r?\n|;[ \t]*$")
            If Statement.Trim <> "" Then
                Using Cmd As New SqlCeCommand(Statement, CE_Connection)
                    Cmd.ExecuteNonQuery()
                End Using
            End If
        Next
    End Sub

    ''' <summary>Saves the ticket changes.</summary>
    Public Sub UpdateDB()
        SyncLock GTData.GT_Ticket
            TicketAdapter.Update(GTData.GT_Ticket)
        End SyncLock
    End Sub

    ''' <summary>Replaces the disability list with the rows of a CSV file, fields in the table's column order.</summary>
    Public Sub RunDisabilityCSV(ByVal Reader As IO.StreamReader)
        LoadCSV(Reader, "GT_Disability")
    End Sub

    ''' <summary>Replaces the bank payment plate list with the rows of a CSV file.</summary>
    Public Sub RunBankPaymentCSV(ByVal Reader As IO.StreamReader)
        LoadCSV(Reader, "GT_BankPayment")
    End Sub

    Private Sub LoadCSV(ByVal Reader As IO.StreamReader, ByVal TableName As String)
        Dim Columns As New DataTable
        Using Adapter As New SqlCeDataAdapter("SELECT * FROM " & TableName & " WHERE 1 = 0", CE_Connection)
            Adapter.Fill(Columns)
        End Using
        Dim Rows As New DataTable
        For Each Column As DataColumn In Columns.Columns
            Rows.Columns.Add(Column.ColumnName)
        Next
        Do Until Reader.EndOfStream
            Dim Fields() As String = Reader.ReadLine().Split(","c)
            If Fields.Length < Rows.Columns.Count OrElse Fields(0).Trim = "" Then Continue Do
            Rows.Rows.Add(Fields.Take(Rows.Columns.Count).Select(Function(f) f.Trim).ToArray)
        Loop
        ReplaceRows(CE_Connection, TableName, Rows)
    End Sub

    ''' <summary>A command on the main database, its parameters given as name, value, name, value...</summary>
    Private Function Command(ByVal SQL As String, ByVal NamesAndValues() As Object) As SqlCeCommand
        Dim Cmd As New SqlCeCommand(SQL, CE_Connection)
        For i As Integer = 0 To NamesAndValues.Length - 2 Step 2
            Cmd.Parameters.AddWithValue(NamesAndValues(i), If(NamesAndValues(i + 1), DBNull.Value))
        Next
        Return Cmd
    End Function

    ''' <summary>The first column of the first row, or Nothing when the query returns no row.</summary>
    Friend Function QueryValue(ByVal SQL As String, ByVal ParamArray NamesAndValues() As Object) As Object
        Using Cmd As SqlCeCommand = Command(SQL, NamesAndValues)
            Dim Value As Object = Cmd.ExecuteScalar()
            Return If(IsDBNull(Value), Nothing, Value)
        End Using
    End Function

    Friend Function QueryTable(ByVal SQL As String, ByVal ParamArray NamesAndValues() As Object) As DataTable
        Dim Table As New DataTable
        Using Cmd As SqlCeCommand = Command(SQL, NamesAndValues)
            Using Adapter As New SqlCeDataAdapter(Cmd)
                Adapter.Fill(Table)
            End Using
        End Using
        Return Table
    End Function

#End Region

#Region " Settings "

    Friend Function GetSetting(ByVal Key As String, ByVal DefaultValue As String) As String
        Dim Value As Object = QueryValue("SELECT Value FROM GT_System WHERE [Key] = @Key", "@Key", Key)
        Return If(Value Is Nothing, DefaultValue, CStr(Value))
    End Function

    Friend Sub SetSetting(ByVal Key As String, ByVal Value As String)
        Using Cmd As New SqlCeCommand("DELETE FROM GT_System WHERE [Key] = @Key", CE_Connection)
            Cmd.Parameters.AddWithValue("@Key", Key)
            Cmd.ExecuteNonQuery()
            Cmd.CommandText = "INSERT INTO GT_System ([Key], Value) VALUES (@Key, @Value)"
            Cmd.Parameters.AddWithValue("@Value", Value)
            Cmd.ExecuteNonQuery()
        End Using
    End Sub

    Public Property MachineID() As String
        Get
            Return GetSetting("MachineID", "XXXX")
        End Get
        Set(ByVal value As String)
            SetSetting("MachineID", value)
        End Set
    End Property

    Public Property PrinterMacAddress() As String
        Get
            Return GetSetting("PrinterMacAddress", "")
        End Get
        Set(ByVal value As String)
            SetSetting("PrinterMacAddress", value)
            Printer.SetBlueToothPrinter(value, GetSetting("PrinterPassword", ""))
        End Set
    End Property

    Public Property PrinterOffset() As String
        Get
            Return GetSetting("PrinterOffset", "0")
        End Get
        Set(ByVal value As String)
            SetSetting("PrinterOffset", value)
        End Set
    End Property

    ''' <summary>Slots printed on one ticket, 10 or 20; also the printer template's style.</summary>
    Public ReadOnly Property MaxTicketSlot() As Integer
        Get
            Return CInt(GetSetting("MaxTicketSlot", "10"))
        End Get
    End Property

    Public Property UserSections() As String
        Get
            Return GetSetting("UserSections", "")
        End Get
        Set(ByVal value As String)
            SetSetting("UserSections", value)
        End Set
    End Property

    Public ReadOnly Property BankPaymentCsvURL() As String
        Get
            Return GetSetting("BankPaymentCsvURL", "")
        End Get
    End Property

#End Region

#Region " Login "

    ''' <summary>Checks the active employees of GT_Employee; a login is valid for the day it was made.</summary>
    Public Function Login(ByVal EmpID As String, ByVal Password As String) As Boolean
        For Each Employee As GT_DataSet.GT_EmployeeRow In GTData.GT_Employee.Select("EmpActive = True")
            If Employee.EmpID = EmpID And Employee.EmpPassword = Password Then
                LoginID = Employee.EmpID
                LoginName = Employee.EmpName
                LoginDate = Today
                Return True
            End If
        Next
        Return False
    End Function

    Public ReadOnly Property LoginStatus() As Boolean
        Get
            Return LoginID <> "" And LoginDate = Today
        End Get
    End Property

    Public ReadOnly Property LoginEmployeeID() As String
        Get
            Return LoginID
        End Get
    End Property

    Public ReadOnly Property LoginEmployeeName() As String
        Get
            Return LoginName
        End Get
    End Property

#End Region

#Region " Reference data "

    Public Function GetRegions() As GT_DataSet.GT_RegionDataTable
        Return GTData.GT_Region
    End Function

    Public Function GetSections() As GT_DataSet.GT_SectionDataTable
        Return GTData.GT_Section
    End Function

    Public Function GetRegionName(ByVal RegionID As String) As String
        Dim Row As GT_DataSet.GT_RegionRow = GTData.GT_Region.FindByRegionID(RegionID)
        Return If(Row Is Nothing, "", Row.RegionName)
    End Function

    Public Function GetSectionName(ByVal SectionID As String) As String
        For Each Row As GT_DataSet.GT_SectionRow In GTData.GT_Section
            If Row.SectionID = SectionID Then Return Row.SectionName
        Next
        Return ""
    End Function

    Public Function GetVehicleType() As DataTable
        Return GTData.GT_VehicleType
    End Function

    Public Function GetVehicleMake() As DataTable
        Return GTData.GT_VehicleMake
    End Function

    Public Function GetVehicleColor() As DataTable
        Return GTData.GT_VehicleColor
    End Function

    Public Function GetGTVehicleTypeMoto() As DataTable
        Return QueryTable("SELECT TypeID, TypeName FROM GT_VehicleTypeMoto")
    End Function

    Public Function GetGTVehicleMakeMoto() As DataTable
        Return QueryTable("SELECT MakeID, MakeName FROM GT_VehicleMakeMoto")
    End Function

    Public Function GetGTVehicleColorMoto() As DataTable
        Return QueryTable("SELECT ColorID, ColorName FROM GT_VehicleColorMoto")
    End Function

    ''' <summary>Loads the rate rules of the chosen sections.</summary>
    Public Sub LoadRate(ByVal SectionIDs() As String)
        Dim Adapter As New GT_DataSetTableAdapters.GT_RateTableAdapter
        Adapter.Connection = CE_Connection
        Adapter.ClearBeforeFill = False
        GTData.GT_Rate.Clear()
        For Each SectionID As String In SectionIDs.Distinct
            Adapter.Fill(GTData.GT_Rate, SectionID)
        Next
    End Sub

    Friend ReadOnly Property Rates() As GT_DataSet.GT_RateDataTable
        Get
            Return GTData.GT_Rate
        End Get
    End Property

    Friend ReadOnly Property Holidays() As GT_DataSet.GT_HolidayDataTable
        Get
            Return GTData.GT_Holiday
        End Get
    End Property

    Public Function CheckGT_BankPaymentSchema() As Boolean
        Try
            QueryValue("SELECT COUNT(*) FROM GT_BankPayment")
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>An employee listed in GT_StampTicketLock may continue tickets only by scanning their barcode.</summary>
    Public Function CheckStampTicketLock(ByVal EmpID As String) As Boolean
        Return Listed("SELECT COUNT(*) FROM GT_StampTicketLock WHERE EmpID = @EmpID", "@EmpID", EmpID)
    End Function

    Public Sub Init_Luye_Info()
        LuyeSection = QueryTable("SELECT SectionID, CarType FROM GT_Luye_Section")
    End Sub

    Public Function Check_Luye_Section(ByVal SectionID As String) As Integer
        Return CInt(QueryValue("SELECT COUNT(*) FROM GT_Luye_Section WHERE SectionID = @SectionID", "@SectionID", SectionID))
    End Function

    Public Function Get_Luye_Section_Car_Type(ByVal SectionID As String) As String
        Return If(QueryValue("SELECT CarType FROM GT_Luye_Section WHERE SectionID = @SectionID", "@SectionID", SectionID), "").ToString
    End Function

    ''' <summary>The same as Check_Luye_Section, from the copy that Init_Luye_Info loaded.</summary>
    Public Function Check_Luye_Section_DataTable(ByVal SectionID As String) As Integer
        Return LuyeSection.Select("SectionID = '" & SectionID.Replace("'", "''") & "'").Length
    End Function

    Public Function Get_Luye_Section_Car_Type_DataTable(ByVal SectionID As String) As String
        Dim Rows() As DataRow = LuyeSection.Select("SectionID = '" & SectionID.Replace("'", "''") & "'")
        Return If(Rows.Length = 0, "", Rows(0)("CarType").ToString)
    End Function

#End Region

#Region " Parking spaces "

    ''' <summary>Every space of a section in order, each a prefix and a serial padded to its length.</summary>
    Private Function SectionSpaces(ByVal RegionID As String, ByVal SectionID As String) As List(Of KeyValuePair(Of String, String))
        Dim Spaces As New List(Of KeyValuePair(Of String, String))
        For Each Row As GT_DataSet.GT_ParkingSpaceRow In GTData.GT_ParkingSpace.Select("RegionID = '" & RegionID.Replace("'", "''") & "' AND SectionID = '" & SectionID.Replace("'", "''") & "'", "Prefix, SerialStart")
            For Serial As Integer = Row.SerialStart To Row.SerialEnd
                Spaces.Add(New KeyValuePair(Of String, String)(Row.Prefix & Serial.ToString.PadLeft(Row.SerialLength, "0"c), Row.BlockID))
            Next
        Next
        Return Spaces
    End Function

    ''' <summary>
    ''' The space after the given one. "" gives the first space, the last gives "0000", the stop
    ''' between the last and the first, and "0000" gives the first again.
    ''' </summary>
    Public Function GetNextParkingSpace(ByVal RegionID As String, ByVal SectionID As String, ByVal ParkingSpaceNo As String) As String
        Dim Spaces = SectionSpaces(RegionID, SectionID)
        If Spaces.Count = 0 Then Return "0000"
        Dim Index As Integer = Spaces.FindIndex(Function(s) s.Key = ParkingSpaceNo)
        If Index < 0 Then Return Spaces(0).Key
        Return If(Index = Spaces.Count - 1, "0000", Spaces(Index + 1).Key)
    End Function

    ''' <summary>The space before the given one; "" gives the first, the first gives "0000", "0000" the last.</summary>
    Public Function GetPrevParkingSpace(ByVal RegionID As String, ByVal SectionID As String, ByVal ParkingSpaceNo As String) As String
        Dim Spaces = SectionSpaces(RegionID, SectionID)
        If Spaces.Count = 0 Then Return "0000"
        If ParkingSpaceNo = "0000" Then Return Spaces(Spaces.Count - 1).Key
        Dim Index As Integer = Spaces.FindIndex(Function(s) s.Key = ParkingSpaceNo)
        If Index < 0 Then Return Spaces(0).Key
        Return If(Index = 0, "0000", Spaces(Index - 1).Key)
    End Function

    ''' <summary>A typed space number completed to the section's space ID ("12" gives "0012"), or "" when it is none.</summary>
    Public Function GetFullParkingSpaceID(ByVal RegionID As String, ByVal SectionID As String, ByVal ParkingSpaceNo As String) As String
        For Each Entry In SectionSpaces(RegionID, SectionID)
            If Entry.Key = ParkingSpaceNo OrElse (IsNumeric(ParkingSpaceNo) AndAlso IsNumeric(Entry.Key) AndAlso CLng(Entry.Key) = CLng(ParkingSpaceNo)) Then
                Return Entry.Key
            End If
        Next
        Return ""
    End Function

    ''' <summary>The rate block of a space, "0" when the section has no such space.</summary>
    Public Function GetBlockID(ByVal RegionID As String, ByVal SectionID As String, ByVal ParkingSpaceNo As String) As String
        For Each Entry In SectionSpaces(RegionID, SectionID)
            If Entry.Key = ParkingSpaceNo Then Return Entry.Value
        Next
        Return "0"
    End Function

#End Region

#Region " Tickets "

    Public Function GetAllTicket() As GT_DataSet.GT_TicketDataTable
        Return GTData.GT_Ticket
    End Function

    ''' <summary>Today's newest ticket on the space, or Nothing.</summary>
    Public Function GetTicketByParkingSpace(ByVal RegionID As String, ByVal SectionID As String, ByVal ParkingSpaceNo As String) As GT_DataSet.GT_TicketRow
        Return NewestTicketToday(RegionID, SectionID, ParkingSpaceNo, Nothing)
    End Function

    ''' <summary>
    ''' Today's ticket on the space (of the plate, when one is given) with the latest first slot:
    ''' follow-up tickets share their first ticket's parking date. Nothing when there is none.
    ''' </summary>
    Private Function NewestTicketToday(ByVal RegionID As String, ByVal SectionID As String, ByVal ParkingSpaceNo As String, ByVal CarPlateNo As String) As GT_DataSet.GT_TicketRow
        Dim Found As GT_DataSet.GT_TicketRow = Nothing
        For Each Ticket As GT_DataSet.GT_TicketRow In GTData.GT_Ticket
            If Ticket.RowState <> DataRowState.Deleted AndAlso Ticket.ParkingDate.Date = Today AndAlso Ticket.RegionID = RegionID AndAlso Ticket.SectionID = SectionID AndAlso Ticket.ParkingSpaceNo = ParkingSpaceNo AndAlso (CarPlateNo Is Nothing OrElse Ticket.CarPlateNo = CarPlateNo) Then
                If Found Is Nothing OrElse Ticket.StartTime(1) > Found.StartTime(1) Then Found = Ticket
            End If
        Next
        Return Found
    End Function

    ''' <summary>
    ''' The first slot not yet stamped. Above MaxTicketSlot when every printed slot is stamped and
    ''' a further period follows (a follow-up ticket is due); 0 when no period is left.
    ''' </summary>
    Public Function FindNextTicketSlot(ByVal Ticket As GT_DataSet.GT_TicketRow) As Integer
        For Slot As Integer = 1 To MaxTicketSlot
            If Ticket.StampTime(Slot) = -1 Then
                Return If(Ticket.StartTime(Slot) = -1, 0, Slot)
            End If
        Next
        Return If(Ticket.StartTime(MaxTicketSlot + 1) = -1, 0, MaxTicketSlot + 1)
    End Function

#End Region

End Class
