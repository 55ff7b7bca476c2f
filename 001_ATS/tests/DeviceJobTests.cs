/*
 * Runs two end-to-end device jobs against a ControllerStandIn process started under mono. One job
 * writes a configuration and reads it back, and the other flashes a firmware image. WithStandIn
 * launches the process and waits for its .device file. It then invokes the main window's polling
 * handler so the program's own detection finds the device, and runs the job on the shared UI
 * thread through Ui.Run. Afterwards it closes the port, clears the detection flags, kills the
 * process and restores the environment.
 */
using System;
using System.Diagnostics;
using System.IO;
using System.Linq;
using System.Reflection;
using System.Threading;
using System.Windows.Forms;
using ATS.UI;
using Xunit;

namespace ATS.Tests
{
    /// <summary>
    /// Device jobs against the controller stand-in (stubs/ControllerStandIn) on a pseudo-terminal,
    /// found by the program's own detection and driven through the main window's menu.
    /// </summary>
    public class DeviceJobTests
    {
        [Fact]
        public void ConfigurationWrittenToTheControllerReadsBack()
        {
            WithStandIn(main =>
            {
                Ui.Click(main, "New");
                var timers = Ui.Open<Timers>(main, "Timers");
                // 77 differs from the default 5 that New restores, so the read-back below can only
                // pass if the device kept the written value.
                timers.TimerTransferTimeValue = 77;
                Ui.LeaveScreen(main, timers);
                Ui.Click(main, "Write To Device");
                // The menu item only hosts the write screen; this button starts the transfer, and
                // DoEvents lets Ui's closer timer record the result box's caption.
                Ui.Find<Button>(Ui.Hosted(main), "btnWriteToDevice").PerformClick();
                Application.DoEvents();
                Assert.Contains("Success", Ui.Closed);

                Ui.Click(main, "New");
                // New has put the model back to 5, so the 77 expected after the read must come
                // from the device and not from memory.
                Assert.Equal(5, JobTests.Device.TimerTransferTime.Duration.PropertyValue);
                // Cleared so the Success checked next belongs to the read and not to the earlier
                // write.
                Ui.Closed.Clear();
                Ui.Click(main, "Read From Device");
                Assert.Contains("Success", Ui.Closed);
                Assert.Equal(77, JobTests.Device.TimerTransferTime.Duration.PropertyValue);
                // Reopening Timers shows the screen is refilled from the model after the read.
                Assert.Equal(77, Ui.Open<Timers>(main, "Timers").TimerTransferTimeValue);
            });
        }

        [Fact]
        public void FirmwareFileIsFlashedToTheController()
        {
            // Bytes 01-30 at the firmware start (0x8000): two S3 records and an S2 record of 16 bytes.
            string image = AppDomain.CurrentDomain.BaseDirectory + "Firmware/AT1000_R1.srec";   // the path the program reads
            Directory.CreateDirectory(Path.GetDirectoryName(image));
            File.WriteAllText(image, "S315000080000102030405060708090A0B0C0D0E0F10E2\r\nS315000080101112131415161718191A1B1C1D1E1F20D2\r\n" +
                "S2140080202122232425262728292A2B2C2D2E2F30C3\r\nS70500008000FA\r\n");
            // The image is deleted in finally, so a failed run leaves no file at the path the
            // program reads.
            try
            {
                WithStandIn(main =>
                {
                    // OnClick is called directly on a button of a new UpdateFirmware form, which
                    // is never shown.
                    Ui.Fire(Ui.Find<Button>(new UpdateFirmware(), "btnUpdate"), "OnClick");
                    Assert.Contains("Success", Ui.Closed);
                    // After flashing, this request goes over the same open port, and 62 reply
                    // bytes are read back. Only the first 48 are compared, against the values 1 to
                    // 48 the image holds.
                    MainForm.serialPort.Write(new byte[] { 0, 0x12, 0, 0x80, 0, 0 }, 0, 6);
                    byte[] flash = Enumerable.Range(0, 62).Select(n => (byte)MainForm.serialPort.ReadByte()).ToArray();
                    Assert.Equal(Enumerable.Range(1, 48).Select(b => (byte)b), flash.Take(48));
                });
            }
            finally
            {
                File.Delete(image);
            }
        }

        /// <summary>Runs a job on the main window once its own polling has found an AT1000 stand-in.</summary>
        private static void WithStandIn(Action<MainForm> job)
        {
            // A fresh directory per run keeps the port and .device file apart from those of
            // earlier runs.
            string dir = Path.Combine(Path.GetTempPath(), "standin-" + Guid.NewGuid().ToString("N"));
            Directory.CreateDirectory(dir);
            // An empty Run triggers Ui's static constructor first, which points
            // CONTROLLER_STANDIN_DIR at an empty directory; otherwise it would run later and
            // overwrite the value set below.
            Ui.Run(main => { });
            // Kept so finally can put back the directory Ui set.
            string before = Environment.GetEnvironmentVariable("CONTROLLER_STANDIN_DIR");
            Environment.SetEnvironmentVariable("CONTROLLER_STANDIN_DIR", dir);
            var start = new ProcessStartInfo("mono", string.Format("\"{0}\" --port {1}/ttyGC0 --series AT --product 10:0",
                Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "ControllerStandIn.exe"), dir))
            { UseShellExecute = false, RedirectStandardOutput = true };
            start.EnvironmentVariables["CONTROLLER_STANDIN_DIR"] = dir;
            Process standIn = Process.Start(start);
            // Output is drained asynchronously, so a full stdout pipe cannot stall the child
            // process.
            standIn.BeginOutputReadLine();
            try
            {
                // Waits at most 100 × 100 ms = 10 s for a .device file; if none appears the loop
                // just ends and the detection assert fails.
                for (int i = 0; i < 100 && Directory.GetFiles(dir, "*.device").Length == 0; i++) Thread.Sleep(100);
                Ui.Run(main =>
                {
                    // tPooling_Tick is private, so it is invoked by reflection instead of waiting
                    // for the timer; two ticks run before IsDeviceDetected is checked.
                    MethodInfo tick = typeof(MainForm).GetMethod("tPooling_Tick", BindingFlags.NonPublic | BindingFlags.Instance);
                    tick.Invoke(main, new object[] { main, EventArgs.Empty });
                    tick.Invoke(main, new object[] { main, EventArgs.Empty });
                    Assert.True(main.IsDeviceDetected);
                    job(main);
                });
            }
            finally
            {
                Ui.Run(main =>
                {
                    MainForm.serialPort.Close();
                    // Closing the port and clearing all three flags returns the shared main window
                    // to its no-device state for the next test.
                    main.IsDevicePresent = main.IsDeviceConnected = main.IsDeviceDetected = false;
                });
                standIn.Kill();
                // Waiting for exit before deleting the directory keeps the process from still
                // using its files.
                standIn.WaitForExit();
                Environment.SetEnvironmentVariable("CONTROLLER_STANDIN_DIR", before);
                Directory.Delete(dir, true);
            }
        }
    }
}
