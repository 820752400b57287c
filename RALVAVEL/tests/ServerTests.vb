Imports System.Data.SqlServerCe
Imports System.Reflection

''' <summary>
''' The server side, with the settings dialog's delete and ET parts, from the settings dialog
''' against the stand-in servers that stubs/servers.sh started: the PDAService web service and FTP.
''' </summary>
Public Class ServerTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit creates a new ServerTests instance for each Fact and disposes it afterwards, so
    ''' CloseMain is handed to UI.Run once after every test. This happens even when the test's
    ''' assertions fail.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        UI.Run(AddressOf CloseMain)
    End Sub

    Private Shared Function Env(ByVal Name As String, ByVal DefaultValue As String) As String
        ' Returns the variable's value when it is set and DefaultValue otherwise. If with two
        ' operands falls back only on Nothing, so a variable that is set to an empty string comes
        ' back as the empty string.
        Return If(Environment.GetEnvironmentVariable(Name), DefaultValue)
    End Function

    ''' <summary>
    ''' Shared and read only once, when the class is first used. Setting GT_FTP_DIR later in the run
    ''' does not move it. The upload tests look for the files the FTP server received under this
    ''' folder.
    ''' </summary>
    Private Shared ReadOnly FtpDir As String = Env("GT_FTP_DIR", "/tmp/gt-run/ftp")

    ''' <summary>A test database whose server settings point at the stand-in servers.</summary>
    Private Shared Function ServerDatabase(Optional ByVal ExtraSQL As String = "") As String
        ' Each default can be replaced by the environment variable named in the same row. This
        ' lets the same tests target other server addresses and accounts without any change to the
        ' code.
        Dim Settings As New Dictionary(Of String, String) From {
            {"WebServiceURL", Env("GT_WS_URL", "http://127.0.0.1:8080/GT/ws/PDAService.asmx")},
            {"WebServicePassword", Env("GT_WS_PASSWORD", "pda")},
            {"FtpServer", Env("GT_FTP_SERVER", "127.0.0.1:2121")},
            {"FtpUser", Env("GT_FTP_USER", "gt")},
            {"FtpPassword", Env("GT_FTP_PASSWORD", "gt")},
            {"BankPaymentCsvURL", Env("GT_BANK_PAYMENT_URL", "ftp://127.0.0.1:2121/BankPayment.csv")}}
        ' Each pair becomes one INSERT line. For example, the pair WebServicePassword with its
        ' default pda gives INSERT INTO GT_System ([Key], Value) VALUES ('WebServicePassword',
        ' 'pda'); followed by a line feed.
        Dim SQL As String = String.Concat(Settings.Select(Function(s) "INSERT INTO GT_System ([Key], Value) VALUES ('" & s.Key & "', '" & s.Value & "');" & vbLf))
        ' ExtraSQL runs after the inserts, so an UPDATE in it overrides a value that was just
        ' inserted. The wrong-password tests rely on this. The tests use the returned value as the
        ' database file's path.
        Return NewDatabase(SQL & ExtraSQL)
    End Function

    ''' <summary>
    ''' Opens 設定 and does Action in the settings dialog (from the dialog's message loop, so the
    ''' boxes it opens are answered), then closes the dialog if it is still open.
    ''' </summary>
    Private Shared Function InSettings(ByVal Main As GT_main, ByVal Action As Action(Of FormSetting), ByVal ParamArray Answers() As Object) As Dialogs
        ' The first entry in the list is an action on the form rather than a reply.
        ' Dialog.BeginInvoke queues the work on the settings dialog's own message loop, so Action
        ' runs inside that loop. The boxes it opens can then be answered by the entries that
        ' follow.
        Dim All As New List(Of Object) From {New Action(Of Form)(Sub(Dialog) Dialog.BeginInvoke(New MethodInvoker(Sub()
                                                                                                                       Action(CType(Dialog, FormSetting))
                                                                                                                       ' Closing the form lets the menu click return and
                                                                                                                       ' the test carry on. The IsDisposed check skips this
                                                                                                                       ' when a button pressed in Action has already closed
                                                                                                                       ' the form.
                                                                                                                       If Not Dialog.IsDisposed Then Dialog.Close()
                                                                                                                   End Sub)))}
        ' The answers follow the action in the order given, so they reply to the boxes in the
        ' order those boxes open.
        All.AddRange(Answers)
        Dim Recorder As New Dialogs(All.ToArray)
        ' The recorder is built before the click so it is already in place when the form and its
        ' boxes appear. It is returned undisposed, and every caller disposes it with Using after
        ' reading Texts.
        Main.MainMenuItemConfig.PerformClick()
        Return Recorder
    End Function

    ''' <summary>A tap on a button that the settings dialog hides as designed: its Click.</summary>
    Private Shared Sub Tap(ByVal Button As Button)
        ' OnClick is protected on Control, so it is reached through reflection. PerformClick
        ' raises Click only when the button can be selected, which excludes a hidden or disabled
        ' button. OnClick raises Click regardless.
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Button, New Object() {EventArgs.Empty})
    End Sub

    ''' <summary>
    ''' Opens its own connection on each call, so it reads whatever the program has written to the
    ''' file. SQL must return a single value that converts to Integer.
    ''' </summary>
    Private Shared Function Count(ByVal Db As String, ByVal SQL As String) As Integer
        Using Conn As New SqlCeConnection("Data Source=" & Db)
            Conn.Open()
            Using Cmd As New SqlCeCommand(SQL, Conn)
                Return CInt(Cmd.ExecuteScalar())
            End Using
        End Using
    End Function

    ''' <summary>
    ''' The tests use this on the web service's database, so each change alters what the server
    ''' returns. It stays in effect until the test's Finally block reverses it.
    ''' </summary>
    Private Shared Sub Exec(ByVal Db As String, ByVal SQL As String)
        Using Conn As New SqlCeConnection("Data Source=" & Db)
            Conn.Open()
            Using Cmd As New SqlCeCommand(SQL, Conn)
                Cmd.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub DataUpdateDownloadsEveryTableAndExitsWithTheCount()
        UI.Run(Sub()
                   Dim Db As String = ServerDatabase()
                   Dim Main As GT_main = StartMain()
                   ' Yes answers the update question. The counts are checked twice: once in the
                   ' message texts and again directly in the tables after the dialog has closed.
                   Using Answers As Dialogs = InSettings(Main, Sub(f) f.ButtonDataUpdate.PerformClick(), MsgBoxResult.Yes)
                       Assert.Contains("註銷車主檔更新筆數:3 ", Answers.Texts)
                       Assert.Contains(Answers.Texts, Function(t) t.StartsWith("資料更新完成"))
                   End Using
                   Assert.Equal(3, Count(Db, "SELECT COUNT(*) FROM GT_Employee WHERE EmpActive = 1"))
                   Assert.Equal(24, Count(Db, "SELECT COUNT(*) FROM GT_Rate"))
                   Assert.Equal(1, Count(Db, "SELECT COUNT(*) FROM GT_FreeCar_Journalist WHERE PlateNo = 'PRS-0001'"))
                   ' Besides the table rows, the update must also leave the plate-number index on
                   ' GT_Ticket in place.
                   Assert.Equal(1, Count(Db, "SELECT COUNT(*) FROM sqlite_master WHERE name = 'IX_GT_Ticket_CarPlateNo'"))
                   ' The cancelled-car data is checked at a fixed path, not in the test database's
                   ' folder.
                   Assert.Equal(3, Count("/SDMMC/CancelCar.sdf", "SELECT COUNT(*) FROM CancelCarMain"))
               End Sub)
    End Sub

    <Fact>
    Public Sub ATableTheServerRefusesStopsTheUpdateWithItsMessage()
        UI.Run(Sub()
                   Dim Db As String = ServerDatabase()
                   Dim ServerDb As String = Env("GT_WS_DB", "/tmp/gt-run/ws/server.db")
                   ' Renaming the table on the server makes only the holiday download fail. The
                   ' Finally block renames it back, so later tests find the server unchanged even
                   ' when an assertion here fails.
                   Exec(ServerDb, "ALTER TABLE GT_Holiday RENAME TO GT_Holiday_Refused")
                   Try
                       Dim Main As GT_main = StartMain()
                       Using Answers As Dialogs = InSettings(Main, Sub(f) f.ButtonDataUpdate.PerformClick(), MsgBoxResult.Yes)
                           ' Skip(1) drops the first recorded text. That leaves exactly the update
                           ' question and then the holiday error, which shows that no completion
                           ' message follows the failure.
                           Assert.Equal({"是否執行資料更新？" & Environment.NewLine & "(否=不更新)", "假日資料更新發生錯誤"}, Answers.Texts.Skip(1))
                       End Using
                       ' Calling the holiday download directly while the table is still renamed
                       ' returns False. This ties the error message to the server's refusal.
                       Assert.False(Main.GT.DownloadHoliday())
                   Finally
                       Exec(ServerDb, "ALTER TABLE GT_Holiday_Refused RENAME TO GT_Holiday")
                   End Try
                   ' The tables before it were downloaded, the ones after it not.
                   Assert.Equal(7, Count(Db, "SELECT COUNT(*) FROM GT_ParkingSpace"))
                   Assert.Equal(3, Count(Db, "SELECT COUNT(*) FROM GT_VehicleType"))
               End Sub)
    End Sub

    <Fact>
    Public Sub AServerPatchThatFailsStopsTheUpdateWithItsMessage()
        UI.Run(Sub()
                   ServerDatabase()
                   Dim ServerDb As String = Env("GT_WS_DB", "/tmp/gt-run/ws/server.db")
                   ' Adds a patch with PatchID 2 whose statement names a table that does not
                   ' exist, so applying it fails. The Finally block deletes it by that ID.
                   Exec(ServerDb, "INSERT INTO GT_Patch VALUES (2, 'ALL', 'UPDATE GT_NoSuchTable SET A = 1;')")
                   Try
                       ' The Error folder is removed first, so the check below sees only what this
                       ' run writes.
                       If IO.Directory.Exists("/SDMMC/Error") Then IO.Directory.Delete("/SDMMC/Error", True)
                       Dim Main As GT_main = StartMain()
                       Using Answers As Dialogs = InSettings(Main, Sub(f) f.ButtonDataUpdate.PerformClick(), MsgBoxResult.Yes)
                           Assert.StartsWith("資料更新檔更新發生錯誤", Answers.Texts.Last)
                       End Using
                       ' After the failed patch, the main form is enabled again and the program
                       ' remains usable.
                       Assert.True(Main.Enabled)
                       Assert.False(IO.Directory.Exists("/SDMMC/Error"), "An error was logged.")
                   Finally
                       Exec(ServerDb, "DELETE FROM GT_Patch WHERE PatchID = 2")
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub AWrongPasswordIsRefusedAndTheUpdateStopsAtTheFirstTable()
        UI.Run(Sub()
                   ' Only the web service password is replaced. The FTP settings keep their
                   ' working values.
                   Dim Db As String = ServerDatabase("UPDATE GT_System SET Value = 'wrong' WHERE [Key] = 'WebServicePassword';")
                   Dim Main As GT_main = StartMain()
                   Using Answers As Dialogs = InSettings(Main, Sub(f) f.ButtonDataUpdate.PerformClick(), MsgBoxResult.Yes)
                       Assert.Equal("工號資料更新發生錯誤", Answers.Texts.Last)
                   End Using
                   ' The count stays at the 2 rows the new database already holds, not the 3
                   ' active rows a successful update leaves. This shows the employee table, the
                   ' first one fetched, was not replaced.
                   Assert.Equal(2, Count(Db, "SELECT COUNT(*) FROM GT_Employee"))
               End Sub)
    End Sub

    <Fact>
    Public Sub TheftCarUpdateFetchesBothFilesByFtpAndShowsTheirCounts()
        UI.Run(Sub()
                   Dim Db As String = ServerDatabase()
                   Dim Main As GT_main = StartMain()
                   Using Answers As Dialogs = InSettings(Main, Sub(f) f.ButtonTheftCarDataUpdate.PerformClick(), MsgBoxResult.Yes)
                       ' Both counts arrive in one box. The two lines are joined by NewLine, and
                       ' each ends with a space before the break.
                       Assert.Contains("失竊車主檔更新筆數:3 " & Environment.NewLine & "失竊車更新檔更新筆數:2 ", Answers.Texts)
                   End Using
                   ' Both theft-car files are read from the test database's own folder.
                   Dim DataPath As String = IO.Path.GetDirectoryName(Db)
                   Assert.Equal(1, Count(IO.Path.Combine(DataPath, "TheftCar.sdf"), "SELECT COUNT(*) FROM LostCarMain WHERE Car_No = 'STL-0001'"))
                   Assert.Equal(2, Count(IO.Path.Combine(DataPath, "TheftCarUpdate.sdf"), "SELECT COUNT(*) FROM LostCarUpdate"))
               End Sub)
    End Sub

    <Fact>
    Public Sub TheftCarUpdateRefusedByTheFtpServerStopsAndKeepsTheOldFile()
        UI.Run(Sub()
                   ' Only the FTP password is wrong, so the failure comes from the FTP login.
                   Dim Db As String = ServerDatabase("UPDATE GT_System SET Value = 'wrong' WHERE [Key] = 'FtpPassword';")
                   Dim Old As String = IO.Path.Combine(IO.Path.GetDirectoryName(Db), "TheftCar.sdf")
                   ' The file holds a known text. The test passes only if the failed download
                   ' leaves that text unchanged.
                   IO.File.WriteAllText(Old, "old")
                   Dim Main As GT_main = StartMain()
                   Using Answers As Dialogs = InSettings(Main, Sub(f) f.ButtonTheftCarDataUpdate.PerformClick(), MsgBoxResult.Yes)
                       Assert.Equal("失竊車主檔更新發生錯誤", Answers.Texts.Last)
                   End Using
                   Assert.Equal("old", IO.File.ReadAllText(Old))
               End Sub)
    End Sub

    <Fact>
    Public Sub LuyeTicketDownloadShowsTheCount()
        UI.Run(Sub()
                   Dim Db As String = ServerDatabase()
                   Dim Main As GT_main = StartMain()
                   ' The Luye button is tapped through OnClick because PerformClick would not
                   ' raise Click on it.
                   Using Answers As Dialogs = InSettings(Main, Sub(f) Tap(f.ButtonTicketLuyeUpdate), MsgBoxResult.Yes)
                       Assert.Contains("鹿野高台停車單更新筆數: 3 ", Answers.Texts)
                   End Using
                   Assert.Equal(3, Count(Db, "SELECT COUNT(*) FROM GT_Luye_Ticket"))
               End Sub)
    End Sub

    <Fact>
    Public Sub TodaysTicketFileGoesUpByFtp()
        UI.Run(Sub()
                   Dim Db As String = ServerDatabase()
                   ' Today's ticket file is named yyyyMMdd_T001.txt, for example 20240305_T001.txt
                   ' on 5 March 2024. The GUID makes the content unique, so a file left on the
                   ' server by an earlier run cannot pass the final check.
                   Dim Name As String = Now.ToString("yyyyMMdd") & "_T001.txt"
                   Dim Line As String = "ticket " & Guid.NewGuid.ToString("N")
                   IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetDirectoryName(Db), "TicketData"))
                   IO.File.WriteAllText(IO.Path.Combine(IO.Path.GetDirectoryName(Db), "TicketData", Name), Line)
                   Dim Main As GT_main = StartMain()
                   Using Answers As Dialogs = InSettings(Main, Sub(f) f.ButtonDataUpload.PerformClick(), MsgBoxResult.Yes)
                       Assert.Contains(Answers.Texts, Function(t) t.StartsWith("今日開單檔FTP上傳成功"))
                   End Using
                   Assert.Equal(Line, IO.File.ReadAllText(IO.Path.Combine(FtpDir, "TicketData", Name)))
               End Sub)
    End Sub

    <Fact>
    Public Sub TodaysPhotosGoUpByFtpWithTheProgressBar()
        UI.Run(Sub()
                   Dim Db As String = ServerDatabase()
                   ' Photo day folders are the year minus 1911 followed by MMdd. For example, 5
                   ' March 2024 gives 113 and 0305, so the folder is 1130305.
                   Dim Day As String = (Now.Year - 1911).ToString & Now.ToString("MMdd")
                   Dim Photo As String = IO.Path.Combine(IO.Path.GetDirectoryName(Db), "Photo", Day, "08")
                   Dim Name As String = Guid.NewGuid.ToString("N")
                   IO.Directory.CreateDirectory(Photo)
                   ' Two photos go in the 08 subfolder. The progress bar should advance once per
                   ' file, ending at 2 of 2.
                   IO.File.WriteAllText(IO.Path.Combine(Photo, Name & "-00.jpg"), "a")
                   IO.File.WriteAllText(IO.Path.Combine(Photo, Name & "-01.jpg"), "b")
                   ' Bar is captured inside the action, because the form is only reachable there.
                   ' Its Value and Maximum are read after the dialog has closed.
                   Dim Bar As ProgressBar = Nothing
                   Dim Main As GT_main = StartMain()
                   Using Answers As Dialogs = InSettings(Main, Sub(f)
                                                                   Bar = f.ProgressBarFtpUpload
                                                                   f.ButtonPhotoUpload.PerformClick()
                                                               End Sub, MsgBoxResult.Yes)
                       Assert.Contains(Answers.Texts, Function(t) t.StartsWith("今日開單照相檔FTP上傳成功"))
                   End Using
                   Assert.Equal(2, Bar.Value)
                   Assert.Equal(2, Bar.Maximum)
                   Assert.Equal("b", IO.File.ReadAllText(IO.Path.Combine(FtpDir, "Photo", Day, "08", Name & "-01.jpg")))
               End Sub)
    End Sub

    <Fact>
    Public Sub TicketsReachTheWebServiceAndAreMarkedUploaded()
        UI.Run(Sub()
                   Dim Db As String = ServerDatabase()
                   Dim Main As GT_main = StartMain()
                   ' The tests read the day's file in the web service's upload folder, which is
                   ' named like the FTP ticket file, for example 20240305_T001.txt.
                   Dim Upload As String = IO.Path.Combine(Env("GT_WS_UPLOAD", "/tmp/gt-run/ws/Upload"), Now.ToString("yyyyMMdd") & "_T001.txt")
                   Dim NewTicket As Func(Of String) = Function()
                                                          Dim Ticket As GT_DataSet.GT_TicketRow = Main.GT.GetAllTicket.NewGT_TicketRow()
                                                          ' Barcode2 is T plus the first 14 hex digits of a
                                                          ' fresh GUID in upper case, 15 characters in all, so
                                                          ' every ticket is new. Barcode1 takes the first 10
                                                          ' of those characters.
                                                          Ticket.Barcode2 = "T" & Guid.NewGuid.ToString("N").Substring(0, 14).ToUpper
                                                          Ticket.Barcode1 = Ticket.Barcode2.Substring(0, 10)
                                                          Ticket.ParkingDate = Now
                                                          Ticket.RegionID = "A1"
                                                          Ticket.SectionID = "S01"
                                                          Ticket.ParkingSpaceNo = "0001"
                                                          Ticket.CarPlateNo = "ABC-0001"
                                                          Ticket.MachineID = "T001"
                                                          Main.GT.GetAllTicket.AddGT_TicketRow(Ticket)
                                                          Return Ticket.Barcode2
                                                      End Function
                   ' True only when exactly one GT_Ticket row with this Barcode2 has
                   ' WebserviceUploaded set to 1.
                   Dim Uploaded As Func(Of String, Boolean) = Function(b) Count(Db, "SELECT COUNT(*) FROM GT_Ticket WHERE WebserviceUploaded = 1 AND Barcode2 = '" & b & "'") = 1

                   ' The settings dialog's (hidden) upload button; a tap also asks for a data update: No.
                   Dim First As String = NewTicket()
                   ' No answers the update question the tap raises, so only the upload runs. Its
                   ' text is the last one recorded.
                   Using Answers As Dialogs = InSettings(Main, Sub(f) Tap(f.ButtonWebserviceUpload), MsgBoxResult.No)
                       Assert.Equal("是否執行資料更新？" & Environment.NewLine & "(否=不更新)", Answers.Texts.Last)
                   End Using
                   Assert.Contains(First, IO.File.ReadAllText(Upload))
                   Assert.True(Uploaded(First))

                   ' The minute timer (which closes the program from 23:00 on).
                   Dim Second As String = NewTicket()
                   ' WebserviceProcess is private and is reached through reflection. From 23:00
                   ' the test calls SendWebserviceProcess instead, as the comment above explains.
                   If Now.Hour < 23 Then
                       GetType(GT_main).GetMethod("WebserviceProcess", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Main, Nothing)
                   Else
                       Main.GT.SendWebserviceProcess()
                   End If
                   Assert.True(WaitFor(Function() Uploaded(Second)))
                   Assert.Contains(Second, IO.File.ReadAllText(Upload))
                   ' Splitting on First yields one more piece than it has occurrences. Length - 1
                   ' = 1 therefore shows the first ticket, already marked as uploaded, was not
                   ' sent again by the timer's upload.
                   Assert.Equal(1, IO.File.ReadAllText(Upload).Split(New String() {First}, StringSplitOptions.None).Length - 1)
               End Sub)
    End Sub

    <Fact>
    Public Sub DeleteOldDataRemovesPhotosAndTicketFilesOlderThanTenDays()
        UI.Run(Sub()
                   Dim DataPath As String = IO.Path.GetDirectoryName(ServerDatabase())
                   ' Day folders are named the same way as in the photo test, for example 1130305
                   ' for 5 March 2024.
                   Dim Folder As Func(Of Date, String) = Function(d) IO.Path.Combine(DataPath, "Photo", (d.Year - 1911).ToString & d.ToString("MMdd"))
                   Dim File As Func(Of Date, String) = Function(d) IO.Path.Combine(DataPath, "TicketData", d.ToString("yyyyMMdd") & "_T001.txt")
                   ' The day 11 days back must be removed and the day 10 days back kept, so the
                   ' two dates sit on either side of the cut-off.
                   For Each d As Date In {Today.AddDays(-11), Today.AddDays(-10)}
                       ' The 09 hour subfolder makes each day folder non-empty, so the delete has
                       ' to remove the folder along with its contents.
                       IO.Directory.CreateDirectory(IO.Path.Combine(Folder(d), "09"))
                       IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(File(d)))
                       IO.File.WriteAllText(File(d), "x")
                   Next
                   Dim Main As GT_main = StartMain()
                   Using Answers As Dialogs = InSettings(Main, Sub(f) f.ButtonDelData.PerformClick(), MsgBoxResult.Yes)
                       Assert.Equal("清除完成", Answers.Texts.Last)
                   End Using
                   Assert.False(IO.Directory.Exists(Folder(Today.AddDays(-11))))
                   Assert.False(IO.File.Exists(File(Today.AddDays(-11))))
                   Assert.True(IO.Directory.Exists(Folder(Today.AddDays(-10))))
                   Assert.True(IO.File.Exists(File(Today.AddDays(-10))))
               End Sub)
    End Sub

    <Fact>
    Public Sub ETUpdateFetchesTheBankPaymentListIntoThePatchFolder()
        UI.Run(Sub()
                   Dim DataPath As String = IO.Path.GetDirectoryName(ServerDatabase())
                   Dim Main As GT_main = StartMain()
                   ' Unlike the other tests, no answers follow the action. Tap raises Click on the
                   ' hidden ET button.
                   Using Answers As Dialogs = InSettings(Main, Sub(f) Tap(f.ButtonETUpdate))
                   End Using
                   ' The file lands in the Patch folder under the URL's file name,
                   ' BankPayment.csv. On start, the program loads CSV files named by this URL from
                   ' that folder, as the CSV test in StartTests shows.
                   Assert.StartsWith("BNK-0001", IO.File.ReadAllText(IO.Path.Combine(DataPath, "Patch", "BankPayment.csv")))
               End Sub)
    End Sub
End Class
