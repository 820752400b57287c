''' <summary>The program's start, its patches, version and exit.</summary>
Public Class StartTests
    Implements IDisposable

    ''' <summary>
    ''' Runs after each test, so each one starts without the previous test's main form.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        UI.Run(AddressOf CloseMain)
    End Sub

    <Fact>
    Public Sub StartOpensTheDatabaseNamedInGT_DataDirAndShowsTheMenu()
        UI.Run(Sub()
                   Dim Db As String = NewDatabase()
                   Using Answers As New Dialogs()
                       Dim Main As GT_main = StartMain()
                       ' Answers.ToString is the failure message, so if the form is disabled, the
                       ' recorded boxes show up in the test output.
                       Assert.True(Main.Enabled, Answers.ToString)
                       ' The data path must be the folder that holds the database NewDatabase
                       ' created.
                       Assert.Equal(IO.Path.GetDirectoryName(Db), Main.GT.DataPath)
                       Assert.Equal("登入", Main.MainMenuItemLogin.Text)
                       Assert.Empty(Answers.Texts)
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub EmptyGT_DataDirGivesItsMessageAndTheProgramExits()
        UI.Run(Sub()
                   NewDatabase()
                   ' After NewDatabase, GT_DataDir.txt in the application folder is overwritten
                   ' with an empty file, so the start finds no path.
                   IO.File.WriteAllText(IO.Path.Combine(AppDir, "GT_DataDir.txt"), "")
                   Using Answers As New Dialogs()
                       Dim Main As GT_main = RunMain()
                       Assert.Equal({"GT_DataDir.txt讀取錯誤，無法取得GTT20.SDF系統資料檔及工作區所在路徑!"}, Answers.Texts)
                       ' GT is never assigned when the path cannot be read.
                       Assert.Null(Main.GT)
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub AnUnreadableDatabaseGivesItsMessageAndTheProgramExits()
        UI.Run(Sub()
                   Dim Db As String = NewDatabase()
                   ' The file exists but is not a database, so opening it fails. Only the
                   ' message's prefix is checked, and it must be the single box raised.
                   IO.File.WriteAllText(Db, "not a database")
                   Using Answers As New Dialogs()
                       Dim Main As GT_main = RunMain()
                       Assert.StartsWith("GT系統資料檔讀取錯誤:", Answers.Texts.Single())
                       Assert.Null(Main.GT)
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub NoScannerAnsweredNoToTheResetEndsTheStart()
        UI.Run(Sub()
                   NewDatabase()
                   ' The scanner stand-in has no scanner when it is given no scan file.
                   Dim ScanFile As String = Environment.GetEnvironmentVariable("GT_SCAN_FILE")
                   ' Clearing GT_SCAN_FILE leaves the start with no scanner. The Finally block
                   ' restores the saved value so later tests have their scan file again.
                   Environment.SetEnvironmentVariable("GT_SCAN_FILE", Nothing)
                   Try
                       ' No answers the reset question, and the start then ends with
                       ' BarcodeScanner left Nothing.
                       Using Answers As New Dialogs(MsgBoxResult.No)
                           Dim Main As GT_main = RunMain()
                           Assert.Equal({"無法啟動條碼模組, 是否重置重置PDA?"}, Answers.Texts)
                           Assert.Null(Main.BarcodeScanner)
                       End Using
                   Finally
                       Environment.SetEnvironmentVariable("GT_SCAN_FILE", ScanFile)
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub SqlPatchInThePatchFolderRunsOnceAndIsDeleted()
        UI.Run(Sub()
                   Dim Db As String = NewDatabase()
                   Dim Patch As String = IO.Path.Combine(IO.Path.GetDirectoryName(Db), "Patch", "1.txt")
                   IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(Patch))
                   ' A one-line SQL patch ending in CRLF. After it runs, the program names the
                   ' file and announces that it will close.
                   IO.File.WriteAllText(Patch, "UPDATE GT_System SET Value = 'P9' WHERE [Key] = 'MachineID';" & vbCrLf)
                   Using Answers As New Dialogs()
                       RunMain()
                       Assert.Equal({Patch & "資料更改!", "更新完畢，程式即將關閉！"}, Answers.Texts)
                       ' The file is deleted so that the next start does not run it again.
                       Assert.False(IO.File.Exists(Patch))
                       ' A new GT_DataAccessClass on the same file reads P9, which shows the patch
                       ' changed the stored MachineID.
                       Assert.Equal("P9", New GT_DataAccessClass(Db).MachineID)
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub CsvPatchesLoadAsBankPaymentDataWhenNamedByTheUrlElseAsDisabilityData()
        UI.Run(Sub()
                   ' The URL ends in Bank.csv, so Patch/Bank.csv is taken as the bank payment list
                   ' and every other CSV as disability data.
                   Dim Db As String = NewDatabase("INSERT INTO GT_System ([Key], Value) VALUES ('BankPaymentCsvURL', 'ftp://127.0.0.1/Bank.csv');")
                   Dim Patch As String = IO.Path.Combine(IO.Path.GetDirectoryName(Db), "Patch")
                   IO.Directory.CreateDirectory(Patch)
                   IO.File.WriteAllText(IO.Path.Combine(Patch, "Bank.csv"), "BNK-0001" & vbCrLf & "BNK-0002" & vbCrLf)
                   ' Of the disability lines, only the first loads. The second has just two
                   ' fields, so GT_Disability ends with the single row DIS-0001 effective
                   ' 20991231.
                   IO.File.WriteAllText(IO.Path.Combine(Patch, "Dis.csv"), "DIS-0001,1,20991231," & vbCrLf & "short,line" & vbCrLf)
                   Using Answers As New Dialogs()
                       RunMain()
                       Assert.Contains("更新完畢，程式即將關閉！", Answers.Texts)
                   End Using
                   ' Both CSV files are removed from the Patch folder once they are loaded.
                   Assert.Empty(IO.Directory.GetFiles(Patch))
                   Dim GT As New GT_DataAccessClass(Db)
                   Assert.Equal(2, CInt(GT.QueryValue("SELECT COUNT(*) FROM GT_BankPayment")))
                   Assert.Equal("DIS-0001", GT.QueryValue("SELECT PlateNo FROM GT_Disability WHERE EffDate = '20991231'"))
                   Assert.Equal(1, CInt(GT.QueryValue("SELECT COUNT(*) FROM GT_Disability")))
               End Sub)
    End Sub

    <Fact>
    Public Sub VersionShowsTheReleaseDate()
        UI.Run(Sub()
                   NewDatabase()
                   Using Answers As New Dialogs()
                       StartMain().MenuItem1.PerformClick()
                       ' The version item shows GTApplicationReleaseDate as its only text.
                       Assert.Equal({GT_main.GTApplicationReleaseDate}, Answers.Texts)
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub ExitSavesTheTicketsAndCloses()
        UI.Run(Sub()
                   Dim Db As String = NewDatabase()
                   Using Answers As New Dialogs(MsgBoxResult.Yes)
                       Dim Main As GT_main = StartMain()
                       Dim Ticket As GT_DataSet.GT_TicketRow = Main.GT.GetAllTicket.NewGT_TicketRow()
                       Ticket.Barcode1 = "B1"
                       Ticket.Barcode2 = "T00120261215001"
                       Ticket.ParkingDate = Now
                       Main.GT.GetAllTicket.AddGT_TicketRow(Ticket)
                       ' Yes answers the exit question. The ticket exists only in memory until
                       ' exit saves it.
                       Main.MainMenuItemExit.PerformClick()
                       Assert.Equal({"確定離開?"}, Answers.Texts)
                       Assert.True(Main.IsDisposed)
                       Dim Saved As New GT_DataAccessClass(Db)
                       ' A fresh GT_DataAccessClass on the same file, after PostStartInit, finds
                       ' the one ticket, so exit wrote it to the database before the form was
                       ' disposed.
                       Saved.PostStartInit()
                       Assert.Equal(1, Saved.GetAllTicket.Count)
                   End Using
               End Sub)
    End Sub
End Class
