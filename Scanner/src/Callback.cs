/*
 * Receives messages on a MessageWindow and forwards only those with the custom message id passed
 * to USI_Register to the owning Scanner, which reads the event kind from wParam.
 */
using Microsoft.WindowsCE.Forms;

internal class Callback : MessageWindow
{
    public Callback(Scanner container)
    {
        this.container = container;
    }

    //////////////////////////////////////////////////////////////////////

    #region Constant Values

    public const int WM_USER = 0x0400;  // 1024

    public const int WM_USI = WM_USER + 1;

    #endregion

    //////////////////////////////////////////////////////////////////////

    #region Overridden members

    protected override void WndProc(ref Message m)
    {
        if (m.Msg == WM_USI)
        {
            container.OnUSI(m.WParam, m.LParam);
        }
        // Every message, forwarded or not, still reaches the base handler.
        base.WndProc(ref m);
    }

    #endregion

    //////////////////////////////////////////////////////////////////////

    #region Members

    private Scanner container;

    #endregion
}
