/*
 * Declares the delegate types and argument classes that carry scanner notifications to
 * subscribers: decoded barcode text with its type number and symbology name, an image progress
 * value, and an error code with its description. Each argument class takes its values in its
 * constructor and exposes them only through get-only properties, so handlers sharing one argument
 * object all read the same values.
 */
using System;

public delegate void GetBarcodeEventHandler(object sender, GetBarcodeEventArgs e);

public delegate void ImageProgressEventHandler(object sender, ImageProgressEventArgs e);

public delegate void ImageReadyEventHandler(object sender, EventArgs e);

public delegate void ImageTriggerEventHandler(object sender, EventArgs e);

public delegate void ErrorEventHandler(object sender, ErrorEventArgs e);

/// <summary>
/// Gets barcode data within this argument.
/// </summary>
public class GetBarcodeEventArgs : EventArgs
{
    #region Constructor

    public GetBarcodeEventArgs(string sBarcodeData, uint nBarcodeType, string sBarcodeName)
    {
        barcodeData = sBarcodeData;
        barcodeType = nBarcodeType;
        barcodeName = sBarcodeName;
        // Length is taken from the string as passed, so any trailing carriage return, line feed or
        // null characters count toward it; it can differ from the length of BarcodeTrim.
        barcodeLength = (uint)barcodeData.Length;
    }

    #endregion

    //////////////////////////////////////////////////////////////////////

    #region Properties

    public string Barcode
    {
        get { return barcodeData; }
    }

    public string BarcodeTrim
    {
        // Strips carriage returns, line feeds and null characters from both ends only, leaving any
        // inside the text; for example "123\r\n\0" becomes "123".
        get { return barcodeData.Trim(new char[] { '\r', '\n', '\0' }); }
    }

    public uint BarcodeLength
    {
        get { return barcodeLength; }
    }

    public string BarcodeName
    {
        get { return barcodeName; }
    }

    public uint BarcodeType
    {
        get { return barcodeType; }
    }

    #endregion

    ///////////////////////////////////////////////////////////////////////

    #region Members

    private string barcodeData;
    private uint barcodeLength;
    private string barcodeName;
    private uint barcodeType;

    #endregion
}

/// <summary>
/// Reserves the progress within this argument.
/// </summary>
public class ImageProgressEventArgs : EventArgs
{
    #region Constructor

    public ImageProgressEventArgs(int nPercentage)
    {
        // The value is stored as passed, with no range check here.
        _nPercentage = nPercentage;
    }

    #endregion

    //////////////////////////////////////////////////////////////////////

    #region Properties

    public int Percentage
    {
        get { return _nPercentage; }
    }

    #endregion

    ///////////////////////////////////////////////////////////////////////

    #region Members

    private int _nPercentage;

    #endregion
}

/// <summary>
/// Returns error information within this argument.
/// </summary>
public class ErrorEventArgs : EventArgs
{
    #region Constructor

    public ErrorEventArgs(uint errNum, string description)
    {
        this.errNum = errNum;
        this.description = description;
    }

    #endregion

    //////////////////////////////////////////////////////////////////////

    #region Properties

    public uint ErrorCode
    {
        get { return errNum; }
    }

    public string ErrorInfo
    {
        get { return description; }
    }

    #endregion

    ///////////////////////////////////////////////////////////////////////

    #region Members

    private string description;
    private uint errNum;

    #endregion
}
