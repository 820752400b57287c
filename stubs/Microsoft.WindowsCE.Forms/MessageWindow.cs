// Stand-in for Microsoft.WindowsCE.Forms (the .NET Compact Framework's device forms library):
// Message and MessageWindow. A MessageWindow has a handle of its own, and a timer on the UI thread that created it drains the messages posted to that handle into WndProc.
using System;
using System.Runtime.InteropServices;

namespace Microsoft.WindowsCE.Forms
{
    public struct Message
    {
        public IntPtr HWnd;
        public int Msg;
        public IntPtr WParam;
        public IntPtr LParam;
        public IntPtr Result;
    }

    public class MessageWindow : IDisposable
    {
        [StructLayout(LayoutKind.Sequential)]
        private struct MSG
        {
            public IntPtr hwnd;
            public uint message;
            public IntPtr wParam;
            public IntPtr lParam;
            public uint time;
            public int x;
            public int y;
        }

        private const uint PM_REMOVE = 1;

        [DllImport("coredll")]
        private static extern int PeekMessageW(out MSG msg, IntPtr hwnd, uint filterMin, uint filterMax, uint remove);

        private static int lastHandle = 0x1000;
        private readonly System.Windows.Forms.Timer pump = new System.Windows.Forms.Timer();

        public MessageWindow()
        {
            Hwnd = new IntPtr(System.Threading.Interlocked.Increment(ref lastHandle));
            pump.Interval = 20;
            pump.Tick += delegate { Drain(); };
            pump.Start();
        }

        public IntPtr Hwnd { get; private set; }

        private void Drain()
        {
            MSG msg;
            while (PeekMessageW(out msg, Hwnd, 0, 0, PM_REMOVE) != 0)
            {
                Message m = new Message { HWnd = msg.hwnd, Msg = (int)msg.message, WParam = msg.wParam, LParam = msg.lParam };
                WndProc(ref m);
            }
        }

        protected virtual void WndProc(ref Message m) { }

        public void Dispose() { pump.Dispose(); }
    }
}
