' Gathers native device functions behind shared P/Invoke declarations, together with the
' structures and flag constants they take, plus a few managed helpers. Power, clock, wireless,
' Bluetooth printing, gesture and keyboard calls go straight to native libraries, so each
' structure's field order and sizes must match the native layout. The Bluetooth calls form a
' sequence: the socket handle returned by uniOpenBluetoothSocket is passed to uniTcpSend and then
' to uniCloseSocket. ErrorLog writes text logs on the storage card and returns the path of the
' file it used.
Imports System.Runtime.InteropServices

Public Class Device

    <StructLayout(LayoutKind.Sequential)> _
    Public Structure SYSTEMTIME
        Public year As Short
        Public month As Short
        Public dayOfWeek As Short
        Public day As Short
        Public hour As Short
        Public minute As Short
        Public second As Short
        Public milliseconds As Short
    End Structure

    <StructLayout(LayoutKind.Sequential)> _
    Public Structure SYSTEM_POWER_STATUS_EX2
        Public ACLineStatus As Byte
        Public BatteryFlag As Byte
        Public BatteryLifePercent As Byte
        Public Reserved1 As Byte
        Public BatteryLifeTime As Int32
        Public BatteryFullLifeTime As Int32
        Public Reserved2 As Byte
        Public BackupBatteryFlag As Byte
        Public BackupBatteryLifePercent As Byte
        Public Reserved3 As Byte
        Public BackupBatteryLifeTime As Int32
        Public BackupBatteryFullLifeTime As Int32
        Public BatteryVoltage As Int32
        Public BatteryCurrent As Int32
        Public BatteryAverageCurrent As Int32
        Public BatteryAverageInterval As Int32
        Public BatterymAHourConsumed As Int32
        Public BatteryTemperature As Int32
        Public BackupBatteryVoltage As Int32
        Public BatteryChemistry As Byte
    End Structure

    Public Const POWER_STATE_RESET As Int32 = &H800000

    ''' <summary>
    ''' Gesture bit flags, combined with Or into the TGFflags argument of DisableGestures;
    ''' TGF_GID_LAST shares the value of TGF_GID_DOUBLESELECT.
    ''' </summary>
    Public Const TGF_GID_BEGIN As UInt64 = &H2
    Public Const TGF_GID_END As UInt64 = &H8
    Public Const TGF_GID_PAN As UInt64 = &H100
    Public Const TGF_GID_ROTATE As UInt64 = &H200
    Public Const TGF_GID_SCROLL As UInt64 = &H1000
    Public Const TGF_GID_HOLD As UInt64 = &H2000
    Public Const TGF_GID_SELECT As UInt64 = &H4000
    Public Const TGF_GID_DOUBLESELECT As UInt64 = &H8000
    Public Const TGF_GID_LAST As UInt64 = &H8000

    ''' <summary>
    ''' Scope values for DisableGestures, choosing whether the flags apply to one window or to the
    ''' whole process.
    ''' </summary>
    Public Const TGF_SCOPE_WINDOW As UInt32 = &H0
    Public Const TGF_SCOPE_PROCESS As UInt32 = &H1
    Public Const VK_TAB As UInt32 = &H9

    <DllImport("USI.dll")> Public Shared Sub USI_Unregister()
    End Sub

    <DllImport("coredll")> _
    Public Shared Function SetSystemPowerState(ByVal psState As String, ByVal StateFlags As Int32, ByVal Options As Int32) As Int32

    End Function

    <DllImport("SysIOAPI.DLL")> _
    Public Shared Function GetWLANStatus() As Boolean
    End Function

    <DllImport("SysIOAPI.DLL")> _
    Public Shared Sub WLANPowerEnable(ByVal OnOff As Boolean)
    End Sub

    '抓取LOG目錄的大小
    Private Declare Function GetDiskFreeSpaceEx Lib "coredll.dll" (ByVal directoryName As String, ByRef freeBytesAvailable As Int32, ByRef totalBytes As Int32, ByRef totalFreeBytes As Int32) As Boolean

    '設定DW時間
    <DllImport("coredll.dll")> _
    Public Shared Function SetLocalTime(ByRef time As SYSTEMTIME) As Boolean
    End Function

    <DllImport("coredll.dll")> _
    Public Shared Function GetSystemPowerStatusEx2(ByRef lpSystemPowerStatus As SYSTEM_POWER_STATUS_EX2, ByVal dwLen As Int32, ByVal fUpdate As Boolean) As Int32
    End Function


    '確認是否有電池與充電
    Public Shared Sub GetBatteryInfo()
        ' Passes the structure's length as dwLen and False for fUpdate; the filled structure stays
        ' in this local variable.
        Dim PowerInfo As New SYSTEM_POWER_STATUS_EX2
        GetSystemPowerStatusEx2(PowerInfo, Len(PowerInfo), False)
    End Sub

    Public Shared Function GetAppPath() As String
        ' CodeBase is a URI string; Uri.LocalPath turns it into a file path and GetDirectoryName
        ' drops the assembly file name, leaving its folder.
        Return System.IO.Path.GetDirectoryName(New Uri(System.Reflection.Assembly.GetExecutingAssembly.GetName.CodeBase).LocalPath)
    End Function

    Public Shared Function ErrorLog(ByVal error_msg As String, Optional ByVal e As Exception = Nothing)
        If System.IO.Directory.Exists("\SDMMC\Error\") = False Then
            System.IO.Directory.CreateDirectory("\SDMMC\Error\")
        End If
        ' One file name per minute. Logs written within the same minute are appended to it.
        Dim sErrPath As String = "\SDMMC\Error\" & Now.ToString("yyyyMMddHHmm") & ".txt"
        ' AppendText creates the file or opens it for appending; it sits outside the Try, so a
        ' failure to open the file reaches the caller.
        Dim sw = System.IO.File.AppendText(sErrPath)
        ' Each entry is the application release date, the message and, when an exception is given,
        ' its message and stack trace; errors while writing are caught and ignored.
        Try
            sw.WriteLine(GT_main.GTApplicationReleaseDate)
            sw.WriteLine(error_msg)
            If e IsNot Nothing Then
                sw.WriteLine(e.Message)
                sw.WriteLine(e.StackTrace)
            End If
            sw.Close()
        Catch ex As Exception
        End Try
        Return sErrPath
    End Function

    '測試是否能印LOG，要印打開，否則不做
    Public Shared Function PerformanceLog(ByVal MethodName As String, ByVal StopWatch As OpenNETCF.Diagnostics.Stopwatch, Optional ByVal Note As String = "") As Integer
        ' The arguments are not read; every call returns 1.
        Return 1
    End Function

    '藍牙印表機 start
    <DllImport("UniServer.dll")> _
    Public Shared Function uniOpenBluetoothSocket(ByVal MAC As String, ByVal PIN As String) As IntPtr
    End Function

    <DllImport("UniServer.dll")> _
    Public Shared Function uniCloseSocket(ByVal hSock As IntPtr) As UInt32
    End Function

    ''' <summary>
    ''' hComport is the handle from uniOpenBluetoothSocket, and ByteLength is the number of bytes of
    ''' buffer to send.
    ''' </summary>
    <DllImport("UniServer.dll")> _
    Public Shared Function uniTcpSend(ByVal hComport As IntPtr, ByVal buffer() As Byte, ByVal ByteLength As UInt32) As UInt32
    End Function

    <DllImport("SysIOAPI.DLL")> Public Shared Sub BT_PowerEnable(ByVal bEnabled As Boolean)
    End Sub
    <DllImport("SysIOAPI.DLL")> Public Shared Function BT_PowerStatus() As Byte
    End Function

    '藍牙印表機 end

    '關閉手勢TGF_FLAG_DISABLED2
    <DllImport("Coredll.dll")> _
    Public Shared Function DisableGestures(ByVal hwnd As IntPtr, ByVal TGFflags As UInt64, ByVal scope As UInt32) As Boolean
    End Function

    <DllImport("coredll.dll")> _
    Public Shared Sub keybd_event(ByVal bVk As Byte, ByVal bScan As Byte, ByVal dwFlags As Integer, ByVal dwExtraInfo As Integer)
    End Sub

End Class

''' <summary>The Windows virtual key codes of the hardware keys.</summary>
Public Enum VirtualKeyStates
    VK_TAB = &H9
    VK_RETURN = &HD
    VK_LEFT = &H25
    VK_UP = &H26
    VK_RIGHT = &H27
    VK_DOWN = &H28
End Enum
