/*
 * Tests the Scanner wrapper by creating it for a Form on a dedicated STA thread and feeding it
 * reads through the file named by GT_SCAN_FILE. Events are only handled while that thread pumps
 * messages, so each test waits with WaitFor, which pumps messages while it polls a condition. An
 * exception thrown in the test body is carried back to the calling thread and rethrown there, so
 * xUnit reports it as the test's failure.
 */
using System;
using System.Collections.Generic;
using System.IO;
using System.Runtime.ExceptionServices;
using System.Threading;
using System.Windows.Forms;
using Xunit;

/// <summary>The scanner wrapper on the scanner stand-in: reads and errors, the settings calls.</summary>
public class ScannerTests
{
    /// <summary>Runs Body with a Scanner of a form on an STA thread; Body waits with a message pump.</summary>
    private static void WithScanner(Action<Scanner, Func<Func<bool>, bool>> body)
    {
        // This is written on the worker thread and read only after Join, so it needs no lock.
        Exception failure = null;
        var thread = new Thread(() =>
        {
            try
            {
                using (var form = new Form())
                    body(new Scanner(form), WaitFor);
            }
            catch (Exception e)
            {
                failure = e;
            }
        });
        // The apartment state must be set before Start, and Windows Forms expects an STA thread.
        thread.SetApartmentState(ApartmentState.STA);
        thread.Start();
        thread.Join();
        if (failure != null)
            ExceptionDispatchInfo.Capture(failure).Throw();
    }

    private static bool WaitFor(Func<bool> condition)
    {
        // After 10 seconds WaitFor returns false, so the enclosing Assert.True fails instead of
        // the test hanging.
        var until = DateTime.Now.AddSeconds(10);
        while (!condition())
        {
            if (DateTime.Now > until)
                return false;
            // DoEvents runs the pending messages and timer ticks on this thread. Without it,
            // nothing queued for the form's thread would be handled while the loop sleeps.
            Application.DoEvents();
            Thread.Sleep(20);
        }
        return true;
    }

    /// <summary>One barcode read: a line appended to the stand-in's scan file.</summary>
    private static void Scan(string line)
    {
        // Each appended line is one read, and the newline separates reads in the file.
        File.AppendAllText(Environment.GetEnvironmentVariable("GT_SCAN_FILE"), line + "\n");
    }

    [Fact]
    public void ReadsReachOnGetBarcodeEventAndErrorsReachErrorEvent()
    {
        WithScanner((scanner, waitFor) =>
        {
            var reads = new List<GetBarcodeEventArgs>();
            var errors = new List<ErrorEventArgs>();
            scanner.OnGetBarcodeEvent += (s, e) => reads.Add(e);
            scanner.ErrorEvent += (s, e) => errors.Add(e);
            Assert.True(scanner.EnableScanner(true));
            Scan("A1S010002000001");
            Assert.True(waitFor(() => reads.Count == 1));
            Assert.Equal("A1S010002000001", reads[0].BarcodeTrim);
            // BarcodeLength is 16 while BarcodeTrim has 15 characters, so the length counts one
            // character more than the trimmed text.
            Assert.Equal(16u, reads[0].BarcodeLength);
            Assert.Equal("Code 128", reads[0].BarcodeName);

            // A failed load both returns false and raises ErrorEvent, whose text shows the path's
            // backslashes turned into slashes.
            Assert.False(scanner.LoadSettingsFromFile(@"\NoSuchFolder\usi.dat"));
            Assert.True(waitFor(() => errors.Count == 1));
            Assert.Equal("cannot read settings file /NoSuchFolder/usi.dat", errors[0].ErrorInfo);
        });
    }

    [Fact]
    public void SettingsCallsReachTheDeviceAndReportItsAnswer()
    {
        WithScanner((scanner, waitFor) =>
        {
            var reads = new List<GetBarcodeEventArgs>();
            scanner.OnGetBarcodeEvent += (s, e) => reads.Add(e);
            scanner.EnableScanner(true);
            Assert.True(scanner.SetTerminator(Scanner.TerminatorType.TERMINATOR_RETURN));
            // A value cast to the enum that the device rejects gives false, and the terminator set
            // just before stays in place.
            Assert.False(scanner.SetTerminator((Scanner.TerminatorType)9));
            Assert.Equal(Scanner.TerminatorType.TERMINATOR_RETURN, scanner.GetTerminator());
            Scan("00137B535D19");
            Assert.True(waitFor(() => reads.Count == 1));
            // The 12-character code gives 14 here.
            Assert.Equal(14u, reads[0].BarcodeLength);

            string sound;
            Assert.True(scanner.SetGoodReadEcho(Scanner.EchoMode.GRE_NONE, @"\Windows\beep.wav"));
            Assert.Equal(Scanner.EchoMode.GRE_NONE, scanner.GetGoodReadEcho(out sound));
            Assert.Equal(@"\Windows\beep.wav", sound);

            Assert.True(scanner.SetWorkingMode(Scanner.WorkingMode.SWM_IMAGE));
            Assert.False(scanner.SetWorkingMode((Scanner.WorkingMode)7));
            Assert.True(scanner.SetWorkingMode(Scanner.WorkingMode.SWM_BARCODE));

            // IsAutoScanning stays true from StartAutoScan until StopAutoScan.
            Assert.True(scanner.StartAutoScan(500));
            Assert.True(scanner.IsAutoScanning);
            scanner.StopAutoScan();
            Assert.False(scanner.IsAutoScanning);

            var applied = new Scanner.BCRCTL();
            applied.bcrCommon.nDecodeLimit = 3;
            applied.bcrQRCode.fMode = 1;
            applied.bcrQRCode.nMax = 200;
            var current = new Scanner.BCRCTL();
            Assert.True(scanner.TohkenApplySettings(ref applied));
            Assert.True(scanner.TohkenGetCurrentSettings(ref current));
            // The check passes only if the read filled the empty current with the values that were
            // applied.
            Assert.Equal(applied, current);

            Assert.True(scanner.SetHamster(3, 7));

            var file = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") + ".dat");
            Assert.True(scanner.SaveSettingsToFile(file));
            // The saved file is plain text with one key=value entry per line, and this entry holds
            // the SetHamster(3, 7) call.
            Assert.Contains("hamster.3=7", File.ReadAllLines(file));
            // Reset brings the terminator back to ENTER. Loading the saved file then restores
            // RETURN and the echo mode, so the file holds more than the hamster entry.
            Assert.True(scanner.Reset());
            Assert.Equal(Scanner.TerminatorType.TERMINATOR_ENTER, scanner.GetTerminator());
            Assert.True(scanner.LoadSettingsFromFile(file));
            Assert.Equal(Scanner.TerminatorType.TERMINATOR_RETURN, scanner.GetTerminator());
            Assert.Equal(Scanner.EchoMode.GRE_NONE, scanner.GetGoodReadEcho(out sound));
            File.Delete(file);

            // SaveImage reports failure by returning false rather than throwing.
            Assert.False(scanner.SaveImage(@"\Temp\shot.bmp", 80));
        });
    }
}
