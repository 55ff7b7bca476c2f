/*
 * Runs end-to-end jobs against a separate ControllerStandIn process that serves a pseudo-terminal,
 * once the program's own polling has connected to it. One job writes an edited configuration
 * through the summary controller, resets the model and reads it back from the device. The other
 * writes a small firmware image, starts the update through the button's click, and reads the
 * flashed bytes back over the serial port. WithStandIn starts and stops the process around each
 * job and checks the connection first.
 */
using System;
using System.Diagnostics;
using System.IO;
using System.Linq;
using System.Reflection;
using System.Threading;
using System.Windows.Forms;
using Cyberex.Controller;
using Cyberex.UI;
using Cyberex.View;
using Xunit;

namespace Cyberex.Tests
{
    /// <summary>
    /// Device jobs against the controller stand-in (stubs/ControllerStandIn) on a pseudo-terminal,
    /// found by the program's own detection.
    /// </summary>
    public class DeviceJobTests
    {
        /// <summary>
        /// The Write method raises the event that ConfigurationSummaryController subscribes to, so
        /// that controller must exist before Write runs, or the event is null and throws.
        /// </summary>
        private sealed class SummaryView : IConfigurationSummaryView
        {
            public event EventHandler<EventArgs> LoadConfigurationSummary;
            public event EventHandler<EventArgs> SaveConfigurationToFile;
            public event EventHandler<EventArgs> WriteConfigurationToDevice;
            public string FileName { get; set; }
            public void SetGridViewData(System.Data.DataTable table) { }
            public void Write() { WriteConfigurationToDevice(this, EventArgs.Empty); }
        }

        [Fact]
        public void Configuration_WrittenToTheControllerReadsBack()
        {
            WithStandIn(main =>
            {
                MainFormController.lt500Device.Output1.Logic.PropertyValue = 1;
                MainFormController.lt500Device.GPRS.APN.PropertyDisplayValue = "standin.apn";
                SummaryView summary = new SummaryView();
                new ConfigurationSummaryController(summary);
                // The write must show exactly one message box, captioned Success.
                Assert.Equal(new[] { "Success" }, MessageBoxes.Answer(summary.Write));

                // New clears the model, so the asserts below can pass only if the values really
                // come back from the device.
                main.New();
                Assert.Equal(new[] { "Success" }, MessageBoxes.Answer(main.ReadFromDevice));
                Assert.Equal(1, MainFormController.lt500Device.Output1.Logic.PropertyValue);
                Assert.Equal("standin.apn", MainFormController.lt500Device.GPRS.APN.PropertyDisplayValue.Trim());
            });
        }

        [Fact]
        public void Firmware_FileIsFlashedToTheController()
        {
            // Bytes 01-30 at the firmware start (0x8000): two S3 records and an S2 record of 16 bytes.
            string image = AppDomain.CurrentDomain.BaseDirectory + "Firmware/LT500_R1.s19";   // the path the program reads
            Directory.CreateDirectory(Path.GetDirectoryName(image));
            File.WriteAllText(image, "S315000080000102030405060708090A0B0C0D0E0F10E2\r\nS315000080101112131415161718191A1B1C1D1E1F20D2\r\n" +
                "S2140080202122232425262728292A2B2C2D2E2F30C3\r\nS70500008000FA\r\n");
            try
            {
                WithStandIn(main =>
                {
                    UpdateFirmware update = new UpdateFirmware();
                    MethodInfo click = typeof(Button).GetMethod("OnClick", BindingFlags.NonPublic | BindingFlags.Instance);
                    // OnClick is protected on Button, so reflection calls it to raise the update
                    // button's Click event. The update must end with a single Success box.
                    Assert.Equal(new[] { "Success" }, MessageBoxes.Answer(() => click.Invoke(update.btnUpdate, new object[] { EventArgs.Empty })));
                    // After the update, a six-byte request is written and 62 reply bytes are read.
                    // The first 48 must equal 1 to 48, the bytes the records above carry.
                    MainForm.serialPort.Write(new byte[] { 0, 0x12, 0, 0x80, 0, 0 }, 0, 6);
                    byte[] flash = Enumerable.Range(0, 62).Select(n => (byte)MainForm.serialPort.ReadByte()).ToArray();
                    Assert.Equal(Enumerable.Range(1, 48).Select(b => (byte)b), flash.Take(48));
                });
            }
            finally
            {
                // The image sits in the program's Firmware folder, so it is removed even when the
                // job fails.
                File.Delete(image);
            }
        }

        /// <summary>Runs a job once the program's own detection has connected to an LT500 stand-in.</summary>
        private static void WithStandIn(Action<FakeMainView> job)
        {
            // A fresh directory for each run keeps a device file left by an earlier run from
            // ending the wait below too early.
            string dir = Path.Combine(Path.GetTempPath(), "standin-" + Guid.NewGuid().ToString("N"));
            Directory.CreateDirectory(dir);
            Environment.SetEnvironmentVariable("CONTROLLER_STANDIN_DIR", dir);
            ProcessStartInfo start = new ProcessStartInfo("mono", string.Format("\"{0}\" --port {1}/ttyGC0 --series LT --product 5:0",
                Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "ControllerStandIn.exe"), dir))
            { UseShellExecute = false, RedirectStandardOutput = true };
            start.EnvironmentVariables["CONTROLLER_STANDIN_DIR"] = dir;
            Process standIn = Process.Start(start);
            // Standard output is redirected and drained asynchronously, so the child never blocks
            // on a full pipe.
            standIn.BeginOutputReadLine();
            try
            {
                // Waits at most 100 polls of 100 ms, 10 s in all, for the process to create a
                // .device file. A timeout does not fail here; it shows up at the connection
                // assert.
                for (int i = 0; i < 100 && Directory.GetFiles(dir, "*.device").Length == 0; i++) Thread.Sleep(100);
                FakeMainView main = new FakeMainView();
                new MainFormController(main);
                main.New();
                // Two polling ticks run, and the job starts only if both flags are set afterwards.
                main.Tick();
                main.Tick();
                Assert.True(main.IsDeviceConnected && main.IsDeviceDetected);
                job(main);
            }
            finally
            {
                // Cleanup runs whether or not the job passed. The port is closed before the
                // process is killed, and the variable and directory are removed so the next run
                // starts empty.
                MainForm.serialPort.Close();
                standIn.Kill();
                standIn.WaitForExit();
                Environment.SetEnvironmentVariable("CONTROLLER_STANDIN_DIR", null);
                Directory.Delete(dir, true);
            }
        }
    }
}
