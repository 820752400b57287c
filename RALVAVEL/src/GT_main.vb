' Main form of a handheld parking-ticket program, covering startup, background uploads, bulk data
' downloads and daily ticket statistics. Load registers crash logging, starts the barcode scanner
' and reads GT_DataDir.txt to find and test-open the SQL CE file. It then opens GT, applies any
' files in the Patch folder and starts a one-minute upload timer. The first paint queues
' GT.PostStartInit on a pool thread, and every menu handler except login refuses to run until
' GT.IsInitialized is true. The download flows disable the form and call GT's download methods in
' a fixed order, stopping at the first failure and exiting the program after a full success so
' that the next start reopens the new data.
Imports System.Threading

Public Class GT_main
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Shown as-is by the MenuItem1 menu handler.
    ''' </summary>
    Public Const GTApplicationReleaseDate As String = "發行日:2022/04/28_台東版"
    ''' <summary>
    ''' Created in Load and disabled straight away; FormSetting receives this same instance.
    ''' </summary>
    Public WithEvents BarcodeScanner As Scanner
    ''' <summary>
    ''' Stays Nothing when Load finds no usable data file. Paint checks for that before queuing
    ''' PostStartInit.
    ''' </summary>
    Public WithEvents GT As GT_DataAccessClass

    ''' <summary>
    ''' Holds the logo scaled to the form's size on the first background paint. It is never rebuilt,
    ''' so a later resize keeps the first size.
    ''' </summary>
    Private BackgroundLogo As Image

    Private IsFormLoaded As Boolean = False
    Private sqlce_database_filepath As String 'SD卡上的GTT.sdf所在位置，字母應該是G

    ''' <summary>
    ''' Stays True until the first paint that finds GT set, so PostStartInit is queued at most once
    ''' per run.
    ''' </summary>
    Private first As Boolean = True

    Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Runs the startup steps in order: error handlers, device setup, scanner, data file discovery,
    ''' GT, patch files, DB check, then keys and timer. Every failure path calls
    ''' Device.USI_Unregister before Application.Exit.
    ''' </summary>
    Private Sub GT_main_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim local_datafile_path As String

        ' Registered before any device or file work, so a crash anywhere later in startup is still
        ' logged.
        AddHandler AppDomain.CurrentDomain.UnhandledException, AddressOf UnexpectedErrorHandling
        ' An error in a handler of the message loop reaches Application.ThreadException instead: it
        ' is logged the same way, and the program then ends as after an unhandled error.
        AddHandler Application.ThreadException, Sub(s, a)
                                                    UnexpectedErrorHandling(s, New UnhandledExceptionEventArgs(a.Exception, True))
                                                    Application.Exit()
                                                End Sub
        Device.BT_PowerEnable(True)
        Device.DisableGestures(Nothing, Device.TGF_GID_PAN, Device.TGF_SCOPE_PROCESS)

        Try
            BarcodeScanner = New Scanner(Me)
        Catch ex As Exception
            ' The scanner failure path lets the user choose between a device reset and exiting the
            ' program.
            If MessageBox.Show("無法啟動條碼模組, 是否重置重置PDA?", "錯誤", MessageBoxButtons.YesNo, MessageBoxIcon.Hand, MessageBoxDefaultButton.Button1) = DialogResult.Yes Then
                Device.SetSystemPowerState(Nothing, Device.POWER_STATE_RESET, 0)
            Else
                Device.USI_Unregister()
                Application.Exit()
                Return
            End If
        End Try
        ' The scanner starts disabled. Nothing in this form enables it again.
        BarcodeScanner.EnableScanner(False)

        ' DataFileDiscoveryFlow has already shown a message and called Application.Exit on every
        ' failure, and it returns "" in those cases. The check here only skips the remaining
        ' setup.
        local_datafile_path = DataFileDiscoveryFlow()
        If local_datafile_path = "" Then
            Device.USI_Unregister()
            Application.Exit()
        Else
            Try
                ' Opens the data file at the tested path. Any failure shows the message and stack
                ' trace and then ends the program.
                GT = New GT_DataAccessClass(local_datafile_path)
            Catch ex As Exception
                MsgBox("GT系統資料檔讀取錯誤:" & ex.Message & ex.StackTrace)
                Device.USI_Unregister()
                Application.Exit()
                Return
            End Try

            'Add Here for DB Structure upgrade
            If RunSqlHotDataPatch() Or RunDisabilityDataFile() Then
                MsgBox("更新完畢，程式即將關閉！")
                Device.USI_Unregister()
                Application.Exit()
            End If
            ' Runs after the patches, so it sees the database as the patch files left it.
            GT.VerifyDB()

            ' KeyPreview lets the form see keys before the focused control does, and
            ' GT_main_KeyDown forwards them to PanelTicket.
            KeyPreview = True
            AddHandler Me.KeyDown, AddressOf GT_main_KeyDown
            AddHandler WebserviceThreadTimer.Tick, AddressOf WebserviceProcess

            ' 1 × 60 × 1000 = 60000 ms, so WebserviceProcess runs once a minute.
            WebserviceThreadTimer.Interval = 1 * 60 * 1000 '每隔一分鐘判斷下傳
            WebserviceThreadTimer.Enabled = True
        End If
    End Sub
    ' Under Mono, Application.Exit in Load disposes the form while Application.Run is still showing
    ' it, and Run then asks a maximized form for its handle: a disposed form is shown as normal.
    Private Sub GT_main_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        WindowState = FormWindowState.Normal
    End Sub
    Private Sub GT_main_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint

        ' Only the first paint queues PostStartInit on a pool thread and enables the form. The form
        ' is not disabled before it is first shown: under Mono a form shown disabled never takes
        ' menu clicks again. Menu handlers check GT.IsInitialized because that work may still be
        ' running when the user clicks. A start that found no database has no GT: under Mono its
        ' Application.Exit in Load does not stop the paint, so nothing is queued then.
        If first And GT IsNot Nothing Then
            first = False
            'Starting DB Post Init Process
            ThreadPool.QueueUserWorkItem(Sub()
                                             GT.PostStartInit()
                                         End Sub)

            'Form Enable
            Me.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Timer tick. It closes the program late at night and otherwise queues an upload on a pool
    ''' thread.
    ''' </summary>
    Private Sub WebserviceProcess()
        ' TotalHours is fractional: 22:59 gives about 22.98 and does not exit, while 23:00:36
        ' gives 23.01 and does.
        If Now.TimeOfDay.TotalHours > 23 Then
            Device.USI_Unregister()
            Application.Exit()
        End If

        ' The form is disabled during the download flows. No upload is queued then, so uploads
        ' never overlap with a data update.
        If Me.Enabled Then
            ThreadPool.QueueUserWorkItem(Sub()
                                             GT.SendWebserviceProcess()
                                         End Sub)
        End If
    End Sub
    ''' <summary>
    ''' Runs each *.txt file in DataPath\Patch through GT.RunSQL, then deletes it and reports it.
    ''' updated is set before the SQL runs, so even a failing file makes Load restart the program.
    ''' An exception ends the loop and leaves that file and any later ones in place for the next
    ''' start.
    ''' </summary>
    Private Function RunSqlHotDataPatch() As Boolean
        Dim tr As System.IO.StreamReader
        Dim target_folder As System.IO.DirectoryInfo
        Dim target_file As System.IO.FileInfo
        Dim sql_txt_files() As System.IO.FileInfo
        Dim updated As Boolean = False
        'Add Here for DB Structure upgrade
        target_folder = New System.IO.DirectoryInfo(GT.DataPath & "\Patch\")

        If target_folder.Exists() Then
            Try
                sql_txt_files = target_folder.GetFiles("*.txt")
                For Each target_file In sql_txt_files
                    updated = True
                    ' With no encoding given, StreamReader reads UTF-8 and honours a byte-order
                    ' mark at the start of the file.
                    tr = New System.IO.StreamReader(target_file.FullName) 'UTF8 BOM
                    '建立連結
                    GT.RunSQL(tr)
                    tr.Close()
                    ' The file is deleted only after RunSQL returns, so a file that fails is not
                    ' removed.
                    System.IO.File.Delete(target_file.FullName)
                    MsgBox(target_file.FullName & "資料更改!")
                Next
            Catch ex As Exception
                If tr IsNot Nothing Then tr.Close()
                MsgBox("錯誤:" & ex.Message)
            End Try
        End If
        Return updated
    End Function
    ''' <summary>
    ''' Reads each *.csv file in DataPath\Patch as BIG5. The file named like the last segment of
    ''' GT.BankPaymentCsvURL goes to RunBankPaymentCSV, and every other file goes to
    ''' RunDisabilityCSV. Successful files are deleted. The return value follows the same rule as
    ''' RunSqlHotDataPatch.
    ''' </summary>
    Private Function RunDisabilityDataFile() As Boolean
        Dim csv_reader As System.IO.StreamReader
        Dim target_folder As System.IO.DirectoryInfo
        Dim target_file As System.IO.FileInfo
        Dim csv_files() As System.IO.FileInfo
        Dim updated As Boolean = False
        'Add Here for DB Structure upgrade
        target_folder = New System.IO.DirectoryInfo(GT.DataPath & "\Patch\")

        If target_folder.Exists() Then
            Try
                csv_files = target_folder.GetFiles("*.csv")
                For Each target_file In csv_files
                    csv_reader = New System.IO.StreamReader(target_file.FullName, System.Text.Encoding.GetEncoding("BIG5"))
                    updated = True
                    ' Start time in milliseconds for the elapsed-seconds figure in the message.
                    ' For example, a difference of 2500 ticks shows as 2.5.
                    Dim t As Integer = Environment.TickCount
                    ' 台銀和其他分開計算
                    Dim file_array() As String = GT.BankPaymentCsvURL.Split("/"c)
                    Dim bank_file_name As String = ""

                    ' Keeps only the last element after splitting on "/": "a/b/pay.csv" gives
                    ' "pay.csv". A URL ending in "/" gives "", which matches no file name.
                    For Each f As String In file_array
                        bank_file_name = f
                    Next

                    If target_file.Name = bank_file_name Then
                        GT.RunBankPaymentCSV(csv_reader)
                    Else
                        GT.RunDisabilityCSV(csv_reader)
                    End If
                    csv_reader.Close()
                    MsgBox(target_file.FullName & "資料更改!" & ((Environment.TickCount - t) / 1000).ToString)
                    ' Deletion happens after the user closes the message box. A failure before
                    ' that point leaves the file in place.
                    System.IO.File.Delete(target_file.FullName)
                Next
            Catch ex As Exception
                If csv_reader IsNot Nothing Then csv_reader.Close()
                MsgBox("錯誤:" & ex.Message)
            End Try
        End If
        Return updated
    End Function

    ''' <summary>
    ''' Reads the .sdf path from GT_DataDir.txt in the application folder and trims it. It then
    ''' proves the path by opening and closing a SqlCeConnection. It returns the path, or "" after
    ''' it has already called Application.Exit.
    ''' </summary>
    Private Function DataFileDiscoveryFlow() As String
        ''首先檢查是否有資料檔所在路徑檔
        ''存在時，用資料檔所在路徑檔所指示之路徑打開資料檔
        Dim InputTextReader As System.IO.StreamReader
        Dim conf_txt_filepath As String = ""
        Dim SQLCeConnection As New System.Data.SqlServerCe.SqlCeConnection
        If IO.File.Exists(Device.GetAppPath() & "\GT_DataDir.txt") Then
            InputTextReader = New System.IO.StreamReader(Device.GetAppPath() & "\GT_DataDir.txt")
            conf_txt_filepath = InputTextReader.ReadToEnd().Trim
            InputTextReader.Close()
        Else
            MsgBox("GT_DataDir.txt讀取錯誤，無法取得GTT20.SDF系統資料檔及工作區所在路徑!")
            Device.USI_Unregister()
            Application.Exit()
            Return ""
        End If

        ' A file that exists but holds only whitespace trims to "" and is treated like a missing
        ' file.
        If conf_txt_filepath = "" Then
            MsgBox("GT_DataDir.txt讀取錯誤，無法取得GTT20.SDF系統資料檔及工作區所在路徑!")
            Device.USI_Unregister()
            Application.Exit()
            Return ""
        End If

        ' The shared path is set before the test open, so it keeps this value even if the open
        ' below fails.
        GT_DataAccessClass.SqlCeDataPath = conf_txt_filepath
        Try
            ' The open is only a check. The connection is closed at once and GT_DataAccessClass
            ' opens its own connection from the returned path.
            SQLCeConnection.ConnectionString = "Data Source=" & conf_txt_filepath & ";password=YOUR_DB_PASSWORD"
            SQLCeConnection.Open()
            SQLCeConnection.Close()
        Catch ex As Exception
            ' Clearing the path makes the method return "", which Load reads as failure.
            conf_txt_filepath = ""
            MsgBox("指定之GTT20.SDF系統資料檔無法開啟，請確認SD卡是否有正確插入!")
            Device.USI_Unregister()
            Application.Exit()
        End Try

        Return conf_txt_filepath
    End Function

    ''' <summary>
    ''' Draws the cached logo bitmap as the whole background instead of the base fill. The resource
    ''' logo is stretched once to the form's width and height.
    ''' </summary>
    Protected Overrides Sub OnPaintBackground(ByVal e As System.Windows.Forms.PaintEventArgs)
        Dim ParcLogoG As Graphics

        If BackgroundLogo Is Nothing Then
            BackgroundLogo = New Bitmap(Me.Width, Me.Height)
            ParcLogoG = Graphics.FromImage(BackgroundLogo)
            ParcLogoG.DrawImage(My.Resources.ParcLogo, New Rectangle(0, 0, BackgroundLogo.Size.Width, BackgroundLogo.Size.Height), New Rectangle(0, 0, My.Resources.ParcLogo.Size.Width, My.Resources.ParcLogo.Size.Height), GraphicsUnit.Pixel)
        End If

        e.Graphics.DrawImage(BackgroundLogo, 0, 0)


    End Sub

    Private Sub MainMenuItemExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MainMenuItemExit.Click
        ' Blocks exit while PostStartInit is still running on the pool thread.
        If Not GT.IsInitialized Then
            MsgBox("資料仍在讀取中，請稍待片刻")
            Return
        End If
        If MsgBox("確定離開?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            Try
                ' Errors from UpdateDB are written only to the console. The form closes anyway.
                GT.UpdateDB()
            Catch ex As Exception
                Console.WriteLine(ex.ToString)
            End Try

            Device.USI_Unregister()
            Me.Close()
        End If
    End Sub

    Public WithEvents PanelTicket As PanelTicketClass

    ''' <summary>
    ''' Opens FormLogin only when a machine ID and a printer are set and no user is logged in. After
    ''' a successful login it shows the ticket panel.
    ''' </summary>
    Private Sub MainMenuItemLogin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MainMenuItemLogin.Click
        '查核機台，若未設定機台代號，則跳出提示，並不啟動子視窗
        If GT.MachineID = "XXXX" Then
            MsgBox("請設定本機ID")
            Return
        End If

        '查核機台，若未設定印表機，則跳出提示，並不啟動子視窗
        If GT.PrinterMacAddress = "" Then
            MsgBox("請設定印表機")
            Return
        End If

        '每次都檢查登入狀態，使登入效期有效
        '已登入者的登入動作將不啟動子視窗
        If GT.LoginStatus Then
            Return
        End If

        'FormLogin為一獨立視窗，登入的結果保存在GT instance中
        'ShowDialog的結果保存在form_login_result實為相同情事，無需使用
        Dim login_dialog As New FormLogin(GT)
        Dim form_login_result As DialogResult = login_dialog.ShowDialog()
        login_dialog.Dispose()

        If form_login_result = DialogResult.OK Then
            If GT.LoginStatus Then
                'GT中已經包含登入資訊，所以不需要使用form_login_result

                '開單元件的建立於第一次請求時發生，事先不建立，減少資源浪費，因為很多時候，只有要執行設定或是更新的動作
                If PanelTicket Is Nothing Then
                    PanelTicket = New PanelTicketClass(GT)
                    Me.Controls.Add(PanelTicket)
                    PanelTicket.Dock = DockStyle.Fill
                End If

                PanelTicket.BringToFront()
                PanelTicket.Focus()
            End If
        End If


    End Sub

    Private Sub MainMenuItemConfig_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MainMenuItemConfig.Click
        If Not GT.IsInitialized Then
            MsgBox("資料仍在讀取中，請稍待片刻")
            Return
        End If

        Dim setting_dialog As FormSetting = New FormSetting(GT, BarcodeScanner)

        setting_dialog.ShowDialog()
        setting_dialog.Dispose()
    End Sub

    ''' <summary>
    ''' Downloads every reference table in a fixed order while the form is disabled, showing each
    ''' step in a temporary TextBox. The first step that returns False shows its message, re-enables
    ''' the form and returns. The last step applies a downloaded SQL patch. After full success it
    ''' shows the cancelled-car count and exits, so the next start loads the new data.
    ''' </summary>
    Public Sub MainMenuItemUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MainMenuItemUpdate.Click

        Dim ret As Boolean
        Dim cancel_car_count As String
        Dim run_time As Integer
        Dim patch_stream As System.IO.StreamReader
        Dim message As System.Text.StringBuilder

        If Not GT.IsInitialized Then
            MsgBox("資料仍在讀取中，請稍待片刻")
            Return
        End If
        Dim hint_display As New TextBox

        ' Height / 2 is a Double that VB converts to Integer, so a 320-pixel form puts the box at
        ' y = 160.
        hint_display.Location = New System.Drawing.Point(0, Me.Height / 2)
        hint_display.Width = Me.Width
        hint_display.Height = 30
        hint_display.BringToFront()
        Me.Controls.Add(hint_display)
        ' While the form is disabled, WebserviceProcess queues no uploads, so uploads never
        ' overlap these downloads.
        Me.Enabled = False

        run_time = Environment.TickCount
        ' Time sync and cache clearing run before the first download.
        GT.SyncDatetime()
        GT.ClearTemporaryInternetFiles()

        hint_display.Text = "下載更新工號"
        '工號
        ret = GT.DownloadEmployee()
        If Not ret Then
            MsgBox("工號資料更新發生錯誤")
            Me.Enabled = True
            Return
        End If

        '區域資料
        hint_display.Text = "下載區域資料"
        ret = GT.DownloadRegion()
        If Not ret Then
            MsgBox("區域資料更新發生錯誤")
            Me.Enabled = True
            Return
        End If

        '路段資料
        hint_display.Text = "下載路段資料"
        ret = GT.DownloadSection()
        If Not ret Then
            MsgBox("路段資料更新發生錯誤")
            Me.Enabled = True
            Return
        End If

        '費率資料
        hint_display.Text = "下載費率資料"
        ret = GT.DownloadRate()
        If Not ret Then
            MsgBox("費率資料更新發生錯誤")
            Me.Enabled = True
            Return
        End If

        '車格資料
        hint_display.Text = "下載車格資料"
        ret = GT.DownloadParkingSpace()
        If Not ret Then
            MsgBox("車格資料更新發生錯誤")
            Me.Enabled = True
            Return
        End If

        '假日資料
        hint_display.Text = "下載假日資料"
        ret = GT.DownloadHoliday()
        If Not ret Then
            MsgBox("假日資料更新發生錯誤")
            Me.Enabled = True
            Return
        End If

        '車輛車種資料
        hint_display.Text = "下載車輛車種資料"
        ret = GT.DownloadVehicleType()
        If Not ret Then
            MsgBox("車輛車種資料更新發生錯誤")
            Me.Enabled = True
            Return
        End If

        '車輛廠牌資料
        hint_display.Text = "下載車輛廠牌資料"
        ret = GT.DownloadVehicleMake()
        If Not ret Then
            MsgBox("車輛廠牌資料更新發生錯誤")
            Me.Enabled = True
            Return
        End If

        '車輛顏色資料
        hint_display.Text = "下載車輛顏色資料"
        ret = GT.DownloadVehicleColor()
        If Not ret Then
            MsgBox("車輛顏色資料更新發生錯誤")
            Me.Enabled = True
            Return
        End If

        '機車車種資料
        hint_display.Text = "下載機車車種資料"
        ret = GT.DownloadVehicleTypeMoto()
        If Not ret Then
            MsgBox("機車車種資料更新發生錯誤")
            Me.Enabled = True
            Return
        End If

        '機車廠牌資料
        hint_display.Text = "下載機車廠牌資料"
        ret = GT.DownloadVehicleMakeMoto()
        If Not ret Then
            MsgBox("機車廠牌資料更新發生錯誤")
            Me.Enabled = True
            Return
        End If

        '機車顏色資料
        hint_display.Text = "下載機車顏色資料"
        ret = GT.DownloadVehicleColorMoto()
        If Not ret Then
            MsgBox("機車顏色資料更新發生錯誤")
            Me.Enabled = True
            Return
        End If

        '月租車牌
        hint_display.Text = "下載月租車牌"
        ' Every earlier failure has already returned, so ret is True here and the download always
        ' runs.
        If ret Then
            ret = GT.DownloadMonthlyPlate()
        End If
        If Not ret Then
            MsgBox("月租車牌更新發生錯誤")
            Me.Enabled = True
            Return
        End If

        '警示車牌
        hint_display.Text = "下載警示車牌"
        If ret Then
            ret = GT.DownloadWarnsPlate()
        End If
        If Not ret Then
            MsgBox("警示車牌更新發生錯誤")
            Me.Enabled = True
            Return
        End If

        '免責車牌
        hint_display.Text = "下載免責車牌(公務車牌)"
        If ret Then
            ret = GT.DownloadFreeCar()
        End If

        If Not ret Then
            MsgBox("免責車牌(公務車牌)更新發生錯誤")
            Me.Enabled = True
            Return
        End If

        '免責車牌路段
        hint_display.Text = "下載免責車牌(公務車牌)-特定路段"
        If ret Then
            ret = GT.DownloadFreeCar_Area()
        End If

        If Not ret Then
            MsgBox("免責車牌(公務車牌)-特定路段更新發生錯誤")
            Me.Enabled = True
            Return
        End If

        '身障資料
        hint_display.Text = "下載身障資料檔"
        If ret Then
            ret = GT.DownloadDisability()
        End If
        If Not ret Then
            MsgBox("身障資料更新發生錯誤")
            Me.Enabled = True
            Return
        End If

        '身障車格資料
        hint_display.Text = "下載身障車格資料檔"
        ret = GT.DownloadDisabilityParkingSpace()
        If Not ret Then
            MsgBox("身障車格資料更新發生錯誤")
            Me.Enabled = True
            Return
        End If

        '註銷車主檔
        hint_display.Text = "下載註銷車主檔資料"
        If ret Then
            ret = GT.DownloadCancelCar()
        End If
        If Not ret Then
            MsgBox("註銷車主檔資料更新發生錯誤")
            Me.Enabled = True
            Return
        End If

        '稅務局
        hint_display.Text = "下載稅務局資料"
        If ret Then
            ret = GT.DownloadTaxBureau()
        End If
        If Not ret Then
            MsgBox("稅務局資料更新發生錯誤")
            Me.Enabled = True
            Return
        End If

        '工號鎖定續單功能資料
        hint_display.Text = "下載工號鎖定續單功能資料"
        ret = GT.DownloadStampTicketLock()
        If Not ret Then
            MsgBox("工號鎖定續單功能資料更新發生錯誤")
            Me.Enabled = True
            Return
        End If

        hint_display.Text = "下載機車路段資料"
        If ret Then
            ret = GT.DownloadSectionMoto()
        End If
        If Not ret Then
            MsgBox("機車路段資料更新發生錯誤")
            Me.Enabled = True
            Return
        End If

        hint_display.Text = "下載台東鹿野高台活動縣民優惠清單"
        If ret Then
            ret = GT.DownloadLuye_CitizenOffer()
        End If
        If Not ret Then
            MsgBox("台東鹿野高台活動縣民優惠清單資料更新發生錯誤")
            Me.Enabled = True
            Return
        End If

        hint_display.Text = "下載台東鹿野高台活動路段清單"
        If ret Then
            ret = GT.DownloadLuye_Section()
        End If
        If Not ret Then
            MsgBox("台東鹿野高台活動路段清單資料更新發生錯誤")
            Me.Enabled = True
            Return
        End If

        hint_display.Text = "下載記者車資料檔"
        If ret Then
            ret = GT.DownloadFreeCar_Journalist()
        End If
        If Not ret Then
            MsgBox("記者車資料檔更新發生錯誤")
            Me.Enabled = True
            Return
        End If

        hint_display.Text = "下載資料更新檔"
        ' A Nothing result means there is no patch, and this step is skipped.
        patch_stream = GT.DownloadPatch()
        If patch_stream IsNot Nothing Then
            Try
                GT.RunSQL(patch_stream)
            Catch ex As Exception
                MsgBox("資料更新檔更新發生錯誤:" & ex.Message)
                Me.Enabled = True
                Return
            Finally
                ' Finally closes the stream both after success and on the Return in the Catch
                ' block.
                patch_stream.Close()
            End Try
        End If

        Me.Controls.Remove(hint_display)
        hint_display.Dispose()

        ' Counts the rows in the cancelled-car table after all downloads, and the count is shown
        ' in the next message.
        cancel_car_count = GT.CalculateCancelCarMainTable()
        GT.ClearTemporaryInternetFiles()
        If ret Then
            message = New System.Text.StringBuilder()
            message.AppendFormat(String.Format("註銷車主檔更新筆數:{1} ", Environment.NewLine, cancel_car_count))
            MsgBox(message.ToString())

            ' Elapsed seconds come from the TickCount difference: 45000 ms shows as 45. The
            ' program then exits so the downloaded data is reopened.
            MsgBox("資料更新完成，執行時間" & TimeSpan.FromMilliseconds(Environment.TickCount - run_time).TotalSeconds & "秒，請重新開啟程式")
            Device.USI_Unregister()
            Application.Exit()
        Else
            MsgBox("資料更新發生錯誤")
        End If
        Me.Enabled = True

    End Sub

    ''' <summary>
    ''' Downloads TheftCar.sdf and then TheftCarUpdate.sdf over FTP with the same disabled-form
    ''' pattern. It stops at the first failure. After success it reports the row counts of both
    ''' tables and exits the program.
    ''' </summary>
    Public Sub TheftCarDataUpdate()

        If Not GT.IsInitialized Then
            MsgBox("資料仍在讀取中，請稍待片刻")
            Return
        End If

        Dim hint_display As New TextBox
        hint_display.Location = New System.Drawing.Point(0, Me.Height / 2)
        hint_display.Width = Me.Width
        hint_display.Height = 30
        hint_display.BringToFront()
        Me.Controls.Add(hint_display)
        Me.Enabled = False

        Dim global_result As Boolean = True

        Dim run_time As Integer = Environment.TickCount

        GT.SyncDatetime()
        GT.ClearTemporaryInternetFiles()

        Dim theft_car_count As String
        Dim theft_car_update_count As String

        hint_display.Text = "下載失竊車主檔資料"
        If global_result Then
            ' The update file is downloaded only after the main file succeeds.
            global_result = GT.FtpDownloadDBFile("TheftCar.sdf")
        End If
        If Not global_result Then
            MsgBox("失竊車主檔更新發生錯誤")
            Me.Enabled = True
            Return
        End If

        hint_display.Text = "下載失竊車更新資料"
        If global_result Then
            global_result = GT.FtpDownloadDBFile("TheftCarUpdate.sdf")
        End If
        If Not global_result Then
            MsgBox("失竊車更新檔更新發生錯誤")
            Me.Enabled = True
            Return
        End If

        Me.Controls.Remove(hint_display)
        hint_display.Dispose()

        ' Counts are taken after both files are in place, and they appear in the final message.
        theft_car_count = GT.CalculateTheftCarMainTable()
        theft_car_update_count = GT.CalculateTheftCarUpdateTable()

        GT.ClearTemporaryInternetFiles()

        If global_result Then
            Dim message As System.Text.StringBuilder
            MsgBox("資料更新完成，執行時間" & TimeSpan.FromMilliseconds(Environment.TickCount - run_time).TotalSeconds & "秒，請重新開啟程式")
            message = New System.Text.StringBuilder()
            message.AppendFormat(String.Format("失竊車主檔更新筆數:{1} ", Environment.NewLine, theft_car_count))
            message.AppendFormat(String.Format("{0}失竊車更新檔更新筆數:{1} ", Environment.NewLine, theft_car_update_count))

            MsgBox(message.ToString())
            Device.USI_Unregister()
            Application.Exit()
        Else
            MsgBox("資料更新發生錯誤")
        End If
        Me.Enabled = True
    End Sub
    ''' <summary>
    ''' Downloads the Luye ticket data in one step, using the same disabled-form and TextBox pattern
    ''' as the other update flows. After success it shows the GT_Luye_Ticket row count and exits.
    ''' </summary>
    Public Sub TicketLuyeUpdate()
        If Not GT.IsInitialized Then
            MsgBox("資料仍在讀取中，請稍待片刻")
            Return
        End If
        Dim ret As Boolean
        Dim luye_ticket_count As String
        Dim hint_display As New TextBox
        Dim run_time As Integer
        hint_display.Location = New System.Drawing.Point(0, Me.Height / 2)
        hint_display.Width = Me.Width
        hint_display.Height = 30
        hint_display.BringToFront()
        Me.Controls.Add(hint_display)
        Me.Enabled = False
        run_time = Environment.TickCount
        GT.SyncDatetime()
        GT.ClearTemporaryInternetFiles()
        '鹿野高台停車單資料
        hint_display.Text = "下載鹿野高台停車單資料"
        ret = GT.DownloadLuye_Ticket(False)
        If Not ret Then
            MsgBox("鹿野高台停車單資料更新發生錯誤")
            Me.Enabled = True
            Return
        End If

        Me.Controls.Remove(hint_display)
        hint_display.Dispose()

        ' Counts rows of GT_Luye_Ticket through GT's own connection.
        luye_ticket_count = GT.CalculateTable(GT.CE_Connection, "GT_Luye_Ticket")
        GT.ClearTemporaryInternetFiles()
        If ret Then
            Dim message As System.Text.StringBuilder
            MsgBox("資料更新完成，執行時間" & TimeSpan.FromMilliseconds(Environment.TickCount - run_time).TotalSeconds & "秒，請重新開啟程式")
            message = New System.Text.StringBuilder()
            message.AppendFormat(String.Format("鹿野高台停車單更新筆數: {1} ", Environment.NewLine, luye_ticket_count))
            MsgBox(message.ToString())
            Device.USI_Unregister()
            Application.Exit()
        Else
            MsgBox("資料更新發生錯誤")
        End If
        Me.Enabled = True
    End Sub

    ''' <summary>
    ''' Counts today's tickets into rate-type groups and shows them in one message box. A logged-in
    ''' user sees only the stamps recorded under their employee ID; otherwise all stamps are
    ''' counted.
    ''' </summary>
    Private Sub MainMenuItemStat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MainMenuItemStat.Click
        Dim stat_result As String
        Dim all_ticket_counter As Integer
        Dim normal_new_ticket_counter As Integer
        Dim normal_renew_ticket_counter As Integer
        Dim disability_new_ticket_counter As Integer
        Dim disability_renew_offer_ticket_counter As Integer
        Dim disability_renew_noffer_ticket_counter As Integer
        Dim disability_ticket_counter As Integer
        Dim month_new_ticket_counter As Integer
        Dim month_renew_ticket_counter As Integer
        Dim month_ticket_counter As Integer
        Dim loading_normal_new_ticket_counter As Integer
        Dim loading_normal_renew_ticket_counter As Integer
        Dim loading_ticket_counter As Integer

        Dim moto_all_new_ticket_counter As Integer
        Dim moto_all_renew_ticket_counter As Integer
        Dim moto_all_counter As Integer

        Dim today_new_ticket_counter As Integer
        Dim today_renew_ticket_counter As Integer
        Dim today_counter As Integer

        Dim new_ticket_flag As Integer
        Dim renew_ticket_flag As Integer

        If Not GT.IsInitialized Then
            MsgBox("資料仍在讀取中，請稍待片刻")
            Return
        End If

        normal_new_ticket_counter = 0
        normal_renew_ticket_counter = 0
        all_ticket_counter = 0

        month_new_ticket_counter = 0
        month_renew_ticket_counter = 0
        month_ticket_counter = 0

        disability_new_ticket_counter = 0
        disability_renew_offer_ticket_counter = 0
        disability_renew_noffer_ticket_counter = 0
        disability_ticket_counter = 0

        loading_normal_new_ticket_counter = 0
        loading_normal_renew_ticket_counter = 0
        loading_ticket_counter = 0

        moto_all_new_ticket_counter = 0
        moto_all_renew_ticket_counter = 0
        moto_all_counter = 0

        today_new_ticket_counter = 0
        today_renew_ticket_counter = 0
        today_counter = 0

        For Each cur As GT_DataSet.GT_TicketRow In GT.GetAllTicket()
            ' Only tickets whose ParkingDate falls on today's date are counted.
            If DateTime.Compare(cur.ParkingDate.Date, Today.Date) <> 0 Or IsDBNull(cur.RateType) Then
                Continue For
            End If
            new_ticket_flag = 0
            renew_ticket_flag = 0
            ' A StampTime of -1 marks an empty slot. Slot 1 sets new_ticket_flag to 1, subject to
            ' the employee filter.
            If cur.StampTime(1) = -1 Then

            Else
                If Not GT.LoginStatus Then
                    new_ticket_flag = 1
                Else
                    If GT.LoginEmployeeID = cur.EmpID(1) Then
                        new_ticket_flag = 1
                    End If
                End If
            End If

            ' Slots 2 through MaxTicketSlot each add 1 to renew_ticket_flag when filled and, if
            ' logged in, stamped by the same employee. For example, with slots 2 and 3 filled,
            ' renew_ticket_flag = 2.
            For ii As Integer = 2 To GT.MaxTicketSlot
                If cur.StampTime(ii) = -1 Then

                Else
                    If Not GT.LoginStatus Then
                        renew_ticket_flag += 1
                    Else
                        If GT.LoginEmployeeID = cur.EmpID(ii) Then
                            renew_ticket_flag += 1
                        End If
                    End If
                End If
            Next


            ' When slot 1's stamp equals column 1 of the row and is not -1, new and renewal stamps
            ' are counted apart. In the Else branch every counted stamp goes to the renewal and
            ' total counters.
            If cur.StampTime(1) = cur(1) And cur(1) <> -1 Then
                Select Case cur.RateType
                    Case 0, 1, 2

                        ' For rate types 0 to 2, a section in the Luye section table whose car
                        ' type is "M" goes to the motorcycle counters. Every other section goes to
                        ' the normal counters.
                        If GT.Check_Luye_Section_DataTable(cur.SectionID) > 0 Then
                            If GT.Get_Luye_Section_Car_Type_DataTable(cur.SectionID) = "M" Then
                                moto_all_new_ticket_counter += new_ticket_flag
                                moto_all_renew_ticket_counter += renew_ticket_flag
                                moto_all_counter += (new_ticket_flag + renew_ticket_flag)
                            Else
                                normal_new_ticket_counter += new_ticket_flag
                                normal_renew_ticket_counter += renew_ticket_flag
                                all_ticket_counter += (new_ticket_flag + renew_ticket_flag)
                            End If
                        Else
                            normal_new_ticket_counter += new_ticket_flag
                            normal_renew_ticket_counter += renew_ticket_flag
                            all_ticket_counter += (new_ticket_flag + renew_ticket_flag)
                        End If
                    Case 3
                        loading_normal_new_ticket_counter += new_ticket_flag
                        loading_normal_renew_ticket_counter += renew_ticket_flag
                        loading_ticket_counter += (new_ticket_flag + renew_ticket_flag)

                    Case 4
                        disability_new_ticket_counter += new_ticket_flag
                        ' Per ticket, the first 5 renewals count as offer and any beyond that as
                        ' non-offer. With 7 renewals that gives 5 and 2; with 3 renewals it gives
                        ' 3 and 0.
                        disability_renew_offer_ticket_counter += IIf(renew_ticket_flag > 5, 5, renew_ticket_flag)
                        disability_renew_noffer_ticket_counter += IIf(renew_ticket_flag > 5, renew_ticket_flag - 5, 0)
                        disability_ticket_counter += (new_ticket_flag + renew_ticket_flag)

                    Case 5
                        month_new_ticket_counter += new_ticket_flag
                        month_renew_ticket_counter += renew_ticket_flag
                        month_ticket_counter += (new_ticket_flag + renew_ticket_flag)

                End Select
                ' The today totals add up every rate type. A RateType outside 0 to 5 appears only
                ' here and in no category.
                today_new_ticket_counter += new_ticket_flag
                today_renew_ticket_counter += renew_ticket_flag
                today_counter += (new_ticket_flag + renew_ticket_flag)
            Else
                Select Case cur.RateType
                    Case 0, 1, 2
                        If GT.Check_Luye_Section_DataTable(cur.SectionID) > 0 Then
                            If GT.Get_Luye_Section_Car_Type_DataTable(cur.SectionID) = "M" Then
                                moto_all_renew_ticket_counter += (new_ticket_flag + renew_ticket_flag)
                                moto_all_counter += (new_ticket_flag + renew_ticket_flag)
                            Else
                                normal_renew_ticket_counter += (new_ticket_flag + renew_ticket_flag)
                                all_ticket_counter += (new_ticket_flag + renew_ticket_flag)
                            End If
                        Else
                            normal_renew_ticket_counter += (new_ticket_flag + renew_ticket_flag)
                            all_ticket_counter += (new_ticket_flag + renew_ticket_flag)
                        End If
                    Case 3
                        loading_normal_renew_ticket_counter += (new_ticket_flag + renew_ticket_flag)
                        loading_ticket_counter += (new_ticket_flag + renew_ticket_flag)
                    Case 4
                        disability_renew_noffer_ticket_counter += (new_ticket_flag + renew_ticket_flag)
                        disability_ticket_counter += (new_ticket_flag + renew_ticket_flag)
                    Case 5
                        month_renew_ticket_counter += (new_ticket_flag + renew_ticket_flag)
                        month_ticket_counter += (new_ticket_flag + renew_ticket_flag)
                End Select

                today_renew_ticket_counter += (new_ticket_flag + renew_ticket_flag)
                today_counter += (new_ticket_flag + renew_ticket_flag)
            End If
        Next
        ' PadLeft(5) right-aligns each count, so 42 becomes "   42".
        stat_result = String.Join(Environment.NewLine, New String() {
                           "一般新單:" & normal_new_ticket_counter.ToString.PadLeft(5, " "c),
                           "一般續單:" & normal_renew_ticket_counter.ToString.PadLeft(5, " "c),
                           "一般總數:" & all_ticket_counter.ToString.PadLeft(5, " "c),
                           "身障新單:" & disability_new_ticket_counter.ToString.PadLeft(5, " "c),
                           "身障續(優惠):" & disability_renew_offer_ticket_counter.ToString.PadLeft(5, " "c),
                           "身障(非優惠):" & disability_renew_noffer_ticket_counter.ToString.PadLeft(5, " "c),
                           "身障總數:" & disability_ticket_counter.ToString.PadLeft(5, " "c),
                           "月票新單:" & month_new_ticket_counter.ToString.PadLeft(5, " "c),
                           "月票續單:" & month_renew_ticket_counter.ToString.PadLeft(5, " "c),
                           "月票總數:" & month_ticket_counter.ToString.PadLeft(5, " "c),
                           "卸貨新單:" & loading_normal_new_ticket_counter.ToString.PadLeft(5, " "c),
                           "卸貨續單:" & loading_normal_renew_ticket_counter.ToString.PadLeft(5, " "c),
                           "卸貨總數:" & loading_ticket_counter.ToString.PadLeft(5, " "c),
                           "機車新單:" & moto_all_new_ticket_counter.ToString.PadLeft(5, " "c),
                           "機車續單:" & moto_all_renew_ticket_counter.ToString.PadLeft(5, " "c),
                           "機車總數:" & moto_all_counter.ToString.PadLeft(5, " "c),
                           "今日新單:" & today_new_ticket_counter.ToString.PadLeft(5, " "c),
                           "今日續單:" & today_renew_ticket_counter.ToString.PadLeft(5, " "c),
                           "今日總數:" & today_counter.ToString.PadLeft(5, " "c)
            })

        ' The caption names the logged-in employee, or marks the figures as totals when no one is
        ' logged in.
        MsgBox(stat_result, 0, If(GT.LoginStatus, "開單統計(" & GT.LoginEmployeeName & ")", "開單統計(總數)"))

    End Sub

    ''' <summary>
    ''' Keys reach the ticket panel only after the first successful login has created it. Before
    ''' that they are ignored here.
    ''' </summary>
    Private Sub GT_main_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If PanelTicket IsNot Nothing Then
            PanelTicket.HardwareKeyboardHandler(e.KeyCode, e)
        End If
    End Sub

    ''' <summary>
    ''' Removes itself first, so a second error inside this handler does not call it again. It then
    ''' unregisters the device and writes the exception through Device.ErrorLog, whose returned log
    ''' name is shown to the user.
    ''' </summary>
    Private Sub UnexpectedErrorHandling(ByVal sender As Object, ByVal args As UnhandledExceptionEventArgs)
        Dim e As Exception = CType(args.ExceptionObject, Exception)
        Dim logname As String

        RemoveHandler AppDomain.CurrentDomain.UnhandledException, AddressOf UnexpectedErrorHandling

        Device.USI_Unregister()
        logname = Device.ErrorLog("UnexpectedCrash", e)

        MsgBox("錯誤發生，詳細請開" & logname)
    End Sub


    Private Sub MenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1.Click
        MsgBox(GTApplicationReleaseDate)
    End Sub
End Class
