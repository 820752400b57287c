using System;
using System.IO;
using System.Text;

using System.Runtime.InteropServices;
using Microsoft.WindowsCE.Forms;
using System.Runtime.CompilerServices;

/// <summary>
/// Wraps USI.dll. Creating an instance registers for driver notifications, and closing the
/// top-level form saves the settings and unregisters.
/// </summary>
public class Scanner
{
    #region BCR Param

    //Read attributes
    //Attribute 2-3
    public struct BCRCMN
    {
        public UInt16 bMirrorImage;
        public UInt16 bAddSymbolInfo;
        public UInt16 bConvAscii;
        public UInt16 nLabelNum;
        public UInt16 nReserved;
        public UInt16 nAddPosMode;

        /// <summary>
        /// The standard setting of the decoding P.P.M.
        /// </summary>
        public UInt16 nDecodeLimit;
    }

    /// <summary>
    /// Per-symbology block of five 16-bit fields; its layout must match the native structure,
    /// because it is passed by reference.
    /// </summary>
    public struct BCRPRM
    {
        public UInt16 fMode;
        public UInt16 nMin;
        public UInt16 nMax;
        public UInt16 nStart;
        public UInt16 nEnd;
    }

    /// <summary>
    /// Field order sets the native layout that Tohken_ApplySettings and Tohken_GetCurrentSettings
    /// read and write, so never reorder, remove or resize fields, reserved ones included.
    /// </summary>
    public struct BCRCTL
    {
        public BCRCMN bcrCommon;
        public BCRPRM bcrCODABAR;
        public BCRPRM bcrCODE39;
        public BCRPRM bcrITF;
        public BCRPRM bcrUPCEAN;
        public BCRPRM bcrCODE128;
        public BCRPRM bcrEAN128;
        public BCRPRM bcrCODE93;
        public BCRPRM bcrReserved7;
        public BCRPRM bcrPDF417;
        public BCRPRM bcrQRCode;
        public BCRPRM bcrDataMatrix;
        public BCRPRM bcrMaxiCode;
        public BCRPRM bcrPostalCode;
        public BCRPRM bcrRSSCode;
        public BCRPRM bcrComposite;
        public BCRPRM bcrReserved16;
    }

    /// <summary>
    /// Values are cast straight to and from the driver's int, so the declaration order is the wire
    /// value: ENTER is 0 and ENTERENTER is 4.
    /// </summary>
    public enum TerminatorType
    {
        TERMINATOR_ENTER,
        TERMINATOR_RETURN,
        TERMINATOR_LINEFEED,
        TERMINATOR_NONE,
        TERMINATOR_ENTERENTER
    };

    public enum WorkingMode
    {
        SWM_BARCODE = 0,
        SWM_IMAGE
    };

    /// <summary>
    /// Cast directly from the return value of USI_GetGoodReadEcho, so keep the numbering in line
    /// with the driver.
    /// </summary>
    public enum EchoMode
    {
        GRE_PLAYSOUND = 0,
        GRE_BEEP,
        GRE_NONE
    };

    #endregion

    //////////////////////////////////////////////////////////////////////

    #region Constructor

    public Scanner(System.Windows.Forms.Form parent)
    {
        // The window must exist before registering, because its handle is what the driver posts
        // WM_USI to.
        msgUSI = new Callback(this);
        if (USI_Register(msgUSI.Hwnd, Callback.WM_USI) == 0)
            throw new ApplicationException("USI register failed!");

        // The scanner starts disabled; callers must call Open or EnableScanner(true) before any
        // reads arrive.
        USI_EnableScan(0);

        // Hooks the top-level form, not the one passed in, so cleanup runs when the whole window
        // closes, even if a child control was given.
        parentForm = (System.Windows.Forms.Form)parent.TopLevelControl;
        parentForm.Closed += new EventHandler(parentForm_Closed);
    }

    #endregion

    //////////////////////////////////////////////////////////////////////

    #region Quick Action Methods

    /// <summary>
    /// Enables/Disables scanner.
    /// </summary>
    /// <param name="enable">Enables/Disables the scanner.</param>
    /// <returns>True if the API succeeds, false if the API fails.</returns>
    public bool EnableScanner(bool enable)
    {
        if (enable)
        {
            if (USI_EnableScan(1) == 0)
            {
                return false;
            }
            return true;
        }
        else
        {
            if (USI_EnableScan(0) == 0)
            {
                return false;
            }
            return true;
        }
    }

    /// <summary>
    /// Enables the scanner.
    /// </summary>
    /// <returns>True if the API succeeds, false if the API fails.</returns>
    public bool Open()
    {
        if (USI_EnableScan(1)==0)
        {
            return false;
        }
        return true;
    }

    /// <summary>
    /// Disables the scanner.
    /// </summary>
    /// <returns>True if the API succeeds, false if the API fails.</returns>
    public bool Close()
    {
        if (USI_EnableScan(0) == 0)
        {
            return false;
        }
        return true;
    }

    /// <summary>
    /// Gets current good read echo mode.
    /// </summary>
    /// <returns>Current good read echo mode.</returns>
    public EchoMode GetGoodReadEcho(out string soundFileName)
    {
        // 64-character buffer; a longer sound file path comes back truncated, depending on the
        // driver.
        StringBuilder sFileName = new StringBuilder(64);
        int nRet = USI_GetGoodReadEcho(sFileName, (uint)sFileName.Capacity);
        soundFileName = sFileName.ToString();
        // The driver's int is cast without a range check, so an unknown value gives an undefined
        // EchoMode.
        return (EchoMode)nRet;
    }

    /// <summary>
    /// Gets current terminator char after decoding barcode data.
    /// </summary>
    /// <returns>Current terminator char after decoding barcode data.</returns>
    public TerminatorType GetTerminator()
    {
        return (TerminatorType)USI_GetTerminator();
    }

    /// <summary>
    /// Loads all settings from given file.
    /// </summary>
    /// <param name="fileName">File name from which to load settings.</param>
    /// <returns>True if the API succeeds, false if the API fails.</returns>
    public bool LoadSettingsFromFile(string fileName)
    {
        if (USI_LoadSettingsFromFile(fileName, 0) == 0)
        {
            return false;
        }
        return true;
    }

    /// <summary>
    /// Loads “current settings”from given file.
    /// </summary>
    /// <param name="fileName">File name from which to load settings.</param>
    /// <param name="formulaOnly"> true to load the details of the symbology formula, else false to load all other settings.</param>
    /// <returns>True if the API succeeds, false if the API fails.</returns>
    /// <remarks>
    ///Use this API after successfully initialized the Scanner module.
    ///The preset default settings are overwritten after loading the settings file, so you can still reset to factory default values.
    ///Setting file (*.dat) can be generated by “USI Config Utility For Pocket PC” and “USI Device Simulator For Pocket PC”.
    /// </remarks>
    public bool LoadSettingsFromFile(string fileName, bool formulaOnly)
    {
        // The native flag is 1 to load only the symbology formula and 0 to load everything; the
        // one-argument overload always passes 0.
        if (USI_LoadSettingsFromFile(fileName, (formulaOnly) ? 1 : 0) == 0)
        {
            return false;
        }
        return true;
    }

    #endregion

    //////////////////////////////////////////////////////////////////////

    #region Internal Method(s)

    internal void OnUSI(IntPtr wParam, IntPtr lParam)
    {
        // wParam holds the notification code. Codes not listed here are ignored.
        switch (wParam.ToInt32())
        {
            case SM_IMAGEREADY:
                if (null != OnImageReadyEvent)
                {
                    OnImageReadyEvent(this, EventArgs.Empty);
                }
                break;
            case SM_PROGRESS_IMAGE:
                if (null != OnImageProgressEvent)
                {
                    OnImageProgressEvent(this, new ImageProgressEventArgs(lParam.ToInt32()));
                }
                break;
            case SM_ERROR_SYS:
                {
                    // The error text is read even when no handler is attached, so the driver is
                    // still queried.
                    StringBuilder sb = new StringBuilder(MAXERROR_DESCRIPTION);
                    ErrorEventArgs evArg = new ErrorEventArgs(
                                        USI_GetLastSysError(sb, (uint)sb.Capacity),
                                        sb.ToString());
                    if (null != OnErrorEvent)
                        OnErrorEvent(this, evArg);
                }
                break;
            case SM_ERROR:
                {
                    StringBuilder sb = new StringBuilder(MAXERROR_DESCRIPTION);
                    ErrorEventArgs evArg = new ErrorEventArgs(
                                        USI_GetErrorInfo(sb, (uint)sb.Capacity),
                                        sb.ToString());
                    if (null != OnErrorEvent)
                        OnErrorEvent(this, evArg);
                }
                break;
            case SM_DATAREADY:
                {
                    // Reads are capped at 255 bytes. If the driver reports failure, pending data
                    // is discarded and no event is raised.
                    byte[] pData = new byte[MAX_BARCODE_LENGTH];
                    uint nType;
                    if (USI_GetData(pData, (uint)pData.Length, out nType) == 0)
                    {
                        USI_ResetData();
                        break;
                    }

                    // Read is acknowledged before conversion and before handlers run, so an
                    // exception in a handler does not stop the acknowledgement.
                    USI_ReadOK();
                    StringBuilder sbData = new StringBuilder(pData.Length);
                    // Converts through the system ANSI code page. The whole 255-byte buffer is
                    // converted, so NUL padding can follow the data; BarcodeTrim removes it.
                    MultiByteToWideChar(CP_ACP, 0, pData, pData.Length, sbData, sbData.Capacity);
                    StringBuilder sbName = new StringBuilder(64);
                    // 64-character buffer for the symbology name returned by the driver.
                    USI_GetBarcodeName(nType, sbName, (uint)sbName.Capacity);

                    if (null != OnGetBarcodeEvent)
                    {
                        OnGetBarcodeEvent(this, new GetBarcodeEventArgs(sbData.ToString(), nType, sbName.ToString()));
                    }
                }
                break;
            case SM_TRIGGER:
                if (null != OnImageTriggerEvent)
                {
                    OnImageTriggerEvent(this, EventArgs.Empty);
                }
                break;
        }
    }

    /// <summary>
    /// Settings are saved before unregistering, because after USI_Unregister no more notifications
    /// are delivered.
    /// </summary>
    private void parentForm_Closed(object sender, EventArgs e)
    {
        USI_SaveCurrentSettings();
        USI_Unregister();
    }

    #endregion

    //////////////////////////////////////////////////////////////////////

    #region Public Methods

    /// <summary>
    /// Resets system configuration to factory default settings.
    /// </summary>
    /// <returns>True if the API succeeds, false if the API fails.</returns>
    /// <remarks>
    ///Use this API after successfully initialized the Scanner module.
    /// </remarks>

    public bool Reset()
    {
        if (USI_Reset()==0)
        {
            return false;
        }
        return true;
    }

    /// <summary>
    /// Saves current settings to registry.
    /// </summary>
    /// <returns>True if the API succeeds, false if the API fails.</returns>
    /// <remarks>
    ///Use this API after successfully initialized the Scanner module.
    ///The current settings (including PPM, Symbology type etc.)will be saved automatically in the registry when application closing.
    /// If you call the API in onClose(),the save method may never be called,the setting may disappear after reboot.
    /// To avoid this,it is recommended to call this API in onTerminate() method.
    /// </remarks>
    public bool SaveCurrentSettings()
    {
        if (USI_SaveCurrentSettings()==0)
        {
            return false;
        }
        return true;
    }

    /// <summary>
    /// Saves image to file.
    /// </summary>
    /// <param name="fileName">Pathname of image file to save.</param>
    /// <param name="compressionRatio">0 - 99. 
    /// [0-49],it compress to MH compress format;
    /// [50-99],is to JPEG compress format,The factor number is higer, The compress ratio will be lower.
     /// even to 100,you get the best lossless image.
    /// </param>
    /// <returns>True if the API succeeds, false if the API fails.</returns>
    /// <remarks>
    ///Use this API after successfully initialized the Scanner module.
    ///Then you set scanning mode to SM_IMAGE and successfully start scanning.After the image is ready,do SaveImage operation.
    ///You can convert scanned BMP image into JPEG format,sometimes image file shrinks greatly.
    /// </remarks>

    public bool SaveImage(string fileName, int compressionRatio)
    {
        // The extension check is case-sensitive, so ".BMP" or ".JPG" are rejected here without
        // calling the driver.
        if (
            (!fileName.EndsWith(".bmp")) &&
            (!fileName.EndsWith(".jpg")) &&
            (!fileName.EndsWith(".jpeg")) &&
            (!fileName.EndsWith(".tif")) &&
            (!fileName.EndsWith(".tiff"))
            )
        {
            return false;
        }

        if (USI_SaveImageToFile(fileName, compressionRatio) == 0)
        {
            return false;
        }
        return true;
    }

    /// <summary>
    /// Saves all settings to given file.
    /// </summary>
    /// <param name="fileName">File name to which to save settings.</param>
    /// <returns>True if the API succeeds, false if the API fails.</returns>
    public bool SaveSettingsToFile(string fileName)
    {
        if (USI_SaveSettingsToFile(fileName) == 0)
        {
            return false;
        }
        return true;
    }

    /// <summary>
    /// Sets good read echo mode.
    /// </summary>
    /// <param name="mode">Echo mode.</param>
    /// <param name="soundFileName">Pathname of sound file.</param>
    /// <returns>True if the API succeeds, false if the API fails.</returns>
    public bool SetGoodReadEcho(EchoMode mode, string soundFileName)
    {
        if (USI_SetGoodReadEcho((int)mode, soundFileName) == 0)
        {
            return false;
        }
        return true;
    }

    /// <summary>
    /// Sets Hamster commands.
    /// </summary>
    /// <param name="cmdID">Hamster ID.</param>
    /// <param name="setting">New hamster setting.</param>
    /// <returns>True if the API succeeds, false if the API fails.</returns>
    public bool SetHamster(byte cmdID, byte setting)
    {
        // The first argument, 4, is passed to HAM_SendCommand_Set's len parameter; the call always
        // sends OP_SETNEW with a 3000 timeout.
        if (HAM_SendCommand_Set(4, cmdID, (byte)OPCode.OP_SETNEW, setting, hamsterCmdTimeout) == 0)
        {
            return false;
        }
        return true;
    }

    /// <summary>
    /// Sets terminator char after decoding barcode data.
    /// </summary>
    /// <param name="terminator">Terminater char.</param>
    /// <returns>True if the API succeeds, false if the API fails.</returns>
    public bool SetTerminator(TerminatorType terminator)
    {
        if (USI_SetTerminator((int)terminator) == 0)
        {
            return false;
        }
        return true;
    }

    /// <summary>
    /// Sets working mode.
    /// </summary>
    /// <param name="mode">Working mode.</param>
    /// <returns>True if the API succeeds, false if the API fails.</returns>
    public bool SetWorkingMode(WorkingMode mode)
    {
        if (USI_SetWorkingMode((int)mode) == 0)
        {
            return false;
        }
        return true;
    }

    /// <summary>
    /// Starts auto scan decoding.
    /// </summary>
    /// <param name="interval">Interval between two consecutive scans.</param>
    /// <returns>True if the API succeeds, false if the API fails.</returns>
    public bool StartAutoScan(uint interval)
    {
        if (USI_StartAutoScan(interval) == 0)
        {
            return false;
        }
        return true;
    }

    /// <summary>
    /// Stops scanning.
    /// </summary>
    public void StopAutoScan()
    {
        USI_StopAutoScan();
    }

    /// <summary>
    /// Tohken Advance 批量设置条码选项
    /// </summary>
    /// <param name="bcdctl">BCRCTL结构</param>
    /// <returns>True if the API succeeds, false if the API fails.</returns>
    public bool TohkenApplySettings(ref BCRCTL bcdctl)
    {
        // bcdctl is marshalled by reference, so its layout must match the native BCRCTL.
        if (Tohken_ApplySettings(ref bcdctl) == 0)
            return false;
        return true;
    }

    /// <summary>
    /// Tohken Advance 批量查询条码参数
    /// </summary>
    /// <param name="bcdctl">BCRCTL结构</param>
    /// <returns>True if the API succeeds, false if the API fails.</returns>
    public bool TohkenGetCurrentSettings(ref BCRCTL bcdctl)
    {
        // On success the driver fills bcdctl in place; the caller must pass an instance of BCRCTL.
        if (Tohken_GetCurrentSettings(ref bcdctl) == 0)
            return false;
        return true;
    }

    #endregion

    //////////////////////////////////////////////////////////////////////

    #region API Imports

    [DllImport("USI.dll", EntryPoint = "HAM_SendCommand_Set")]
    private static extern int HAM_SendCommand_Set(UInt16 len, byte cmdID, byte opcode, byte setting, UInt32 timeout);

    [DllImport("coredll.dll", EntryPoint = "MultiByteToWideChar")]
    private static extern int MultiByteToWideChar(uint CodePage, uint dwFlags, byte[] lpMultiByteStr, int cbMultiByte, StringBuilder lpWideCharStr, int cchWideChar);

    [DllImport("USI.dll", EntryPoint = "Tohken_ApplySettings")]
    private static extern int Tohken_ApplySettings(ref BCRCTL bcdctl);

    [DllImport("USI.dll", EntryPoint = "Tohken_GetCurrentSettings")]
    private static extern int Tohken_GetCurrentSettings(ref BCRCTL bcdctl);

    [DllImport("USI.dll", EntryPoint = "USI_EnableErrorMessage")]
    private static extern void USI_EnableErrorMessage(int enable);

    [DllImport("USI.dll", EntryPoint = "USI_EnablePromptMessage")]
    private static extern void USI_EnablePromptMessage(int enable);

    [DllImport("USI.dll", EntryPoint = "USI_EnableScan")]
    private static extern int USI_EnableScan(int enable);

    [DllImport("USI.dll", EntryPoint = "USI_GetBarcodeName")]
    private static extern int USI_GetBarcodeName(uint type, StringBuilder buffer, uint len);

    [DllImport("USI.dll", EntryPoint = "USI_GetData")]
    private static extern uint USI_GetData(byte[] pData, uint len, out uint type);

    [DllImport("USI.dll", EntryPoint = "USI_GetDataLength")]
    private static extern uint USI_GetDataLength();

    [DllImport("USI.dll", EntryPoint = "USI_GetErrorInfo")]
    private static extern uint USI_GetErrorInfo(StringBuilder buffer, uint len);

    [DllImport("USI.dll", EntryPoint = "USI_GetGoodReadEcho")]
    private static extern int USI_GetGoodReadEcho(StringBuilder buffer, uint len);

    [DllImport("USI.dll", EntryPoint = "USI_GetImageBitmap")]
    private static extern IntPtr USI_GetImageBitmap(out System.Drawing.Size sz);

    [DllImport("USI.dll", EntryPoint = "USI_GetLastSysError")]
    private static extern uint USI_GetLastSysError(StringBuilder buffer, uint len);

    [DllImport("USI.dll", EntryPoint = "USI_GetTerminator")]
    private static extern int USI_GetTerminator();

    [DllImport("USI.dll", EntryPoint = "USI_IsAutoScanning")]
    private static extern int USI_IsAutoScanning();

    [DllImport("USI.dll", EntryPoint = "USI_LoadSettingsFromFile")]
    private static extern int USI_LoadSettingsFromFile(string fileName, int formulaOnly);

    [DllImport("USI.dll", EntryPoint = "USI_ReadOK")]
    private static extern void USI_ReadOK();

    [DllImport("USI.dll", EntryPoint = "USI_Register")]
    private static extern int USI_Register(IntPtr hWnd, UInt32 msgId);

    [DllImport("USI.dll", EntryPoint = "USI_Reset")]
    private static extern int USI_Reset();

    [DllImport("USI.dll", EntryPoint = "USI_ResetData")]
    private static extern void USI_ResetData();

    [DllImport("USI.dll", EntryPoint = "USI_SaveCurrentSettings")]
    private static extern int USI_SaveCurrentSettings();

    [DllImport("USI.dll", EntryPoint = "USI_SaveImageToFile")]
    private static extern int USI_SaveImageToFile(string sFilename, int compressionFactor);

    [DllImport("USI.dll", EntryPoint = "USI_SaveSettingsToFile")]
    private static extern int USI_SaveSettingsToFile(string fileName);

    [DllImport("USI.dll", EntryPoint = "USI_SetGoodReadEcho")]
    private static extern int USI_SetGoodReadEcho(int mode, string soundFileName);

    [DllImport("USI.dll", EntryPoint = "USI_SetTerminator")]
    private static extern int USI_SetTerminator(int terminator);

    [DllImport("USI.dll", EntryPoint = "USI_SetWorkingMode")]
    private static extern int USI_SetWorkingMode(int mode);

    [DllImport("USI.dll", EntryPoint = "USI_StartAutoScan")]
    private static extern int USI_StartAutoScan(uint interval);

    [DllImport("USI.dll", EntryPoint = "USI_StopAutoScan")]
    private static extern void USI_StopAutoScan();

    [DllImport("USI.dll", EntryPoint = "USI_Unregister")]
    private static extern void USI_Unregister();

    #endregion

    //////////////////////////////////////////////////////////////////////

    #region Constant Values

    private const int CP_ACP = 0;
    /// <summary>
    /// Timeout passed to every Hamster command sent by SetHamster.
    /// </summary>
    private const uint hamsterCmdTimeout = 3000;
    private const int MAXERROR_DESCRIPTION = 1024;
    /// <summary>
    /// Fixed receive size for decoded data. Longer barcodes depend on how USI_GetData handles the
    /// smaller buffer.
    /// </summary>
    private const int MAX_BARCODE_LENGTH = 255;

    private enum OPCode : byte
    {
        OP_SETNEW = 0x00,
        OP_SETDEFAULT = 0x01,
        OP_READCURRENT = 0x02,
        OP_SPECIAL = 0x03
    };

    /// <summary>
    /// Static and write-only: a global driver switch for error message display, not tied to one
    /// instance.
    /// </summary>
    public static bool ErrorMessage
    {
        set
        {
            USI_EnableErrorMessage((value) ? 1 : 0);
        }
    }

    public bool IsAutoScanning
    {
        get
        {
            if (USI_IsAutoScanning() == 0)
            {
                return false;
            }
            return true;
        }
    }

    public static bool PromptMessage
    {
        set
        {
            USI_EnablePromptMessage((value) ? 1 : 0);
        }
    }

    /// <summary>
    /// Notification codes from the driver, matched against wParam in OnUSI. Each must match its
    /// native value.
    /// </summary>
    private const int SM_DATAREADY = 5;
    private const int SM_ERROR = 2;
    private const int SM_ERROR_SYS = 1;
    private const int SM_IMAGEREADY = 20;
    private const int SM_PROGRESS_IMAGE = 101;
    private const int SM_TRIGGER = 15;

    #endregion

    //////////////////////////////////////////////////////////////////////

    #region Events

    public event GetBarcodeEventHandler OnGetBarcodeEvent;

    /// <summary>
    /// Accessors are synchronized so handlers can be added or removed from other threads while
    /// OnUSI reads the delegate on the UI thread.
    /// </summary>
    public event ErrorEventHandler ErrorEvent
    {
        [MethodImplAttribute(MethodImplOptions.Synchronized)]
        add
        {
            OnErrorEvent += value;
        }

        [MethodImplAttribute(MethodImplOptions.Synchronized)]
        remove
        {
            OnErrorEvent -= value;
        }
    }

    public event ImageProgressEventHandler ImageProgress
    {
        [MethodImplAttribute(MethodImplOptions.Synchronized)]
        add
        {
            OnImageProgressEvent += value;
        }

        [MethodImplAttribute(MethodImplOptions.Synchronized)]
        remove
        {
            OnImageProgressEvent -= value;
        }
    }

    public event ImageReadyEventHandler ImageReady
    {
        [MethodImplAttribute(MethodImplOptions.Synchronized)]
        add
        {
            OnImageReadyEvent += value;
        }

        [MethodImplAttribute(MethodImplOptions.Synchronized)]
        remove
        {
            OnImageReadyEvent -= value;
        }
    }

    public event ImageTriggerEventHandler ImageTrigger
    {
        [MethodImplAttribute(MethodImplOptions.Synchronized)]
        add
        {
            OnImageTriggerEvent += value;
        }

        [MethodImplAttribute(MethodImplOptions.Synchronized)]
        remove
        {
            OnImageTriggerEvent -= value;
        }
    }

    #endregion

    //////////////////////////////////////////////////////////////////////

    #region Members

    Callback msgUSI;

    System.Windows.Forms.Form parentForm;

    /// <summary>
    /// Backing delegates are raised directly in OnUSI; null means no subscriber.
    /// </summary>
    private ErrorEventHandler OnErrorEvent;
    private ImageProgressEventHandler OnImageProgressEvent;
    private ImageReadyEventHandler OnImageReadyEvent;
    private ImageTriggerEventHandler OnImageTriggerEvent;

    #endregion
}
