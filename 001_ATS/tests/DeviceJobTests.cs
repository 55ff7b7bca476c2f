using System;
using System.Diagnostics;
using System.IO;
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
            string dir = Path.Combine(Path.GetTempPath(), "standin-" + Guid.NewGuid().ToString("N"));
            Directory.CreateDirectory(dir);
            Ui.Run(main => { });
            string before = Environment.GetEnvironmentVariable("CONTROLLER_STANDIN_DIR");
            Environment.SetEnvironmentVariable("CONTROLLER_STANDIN_DIR", dir);
            var start = new ProcessStartInfo("mono", string.Format("\"{0}\" --port {1}/ttyGC0 --series AT --product 10:0",
                Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "ControllerStandIn.exe"), dir))
            { UseShellExecute = false, RedirectStandardOutput = true };
            start.EnvironmentVariables["CONTROLLER_STANDIN_DIR"] = dir;
            Process standIn = Process.Start(start);
            standIn.BeginOutputReadLine();
            try
            {
                for (int i = 0; i < 100 && Directory.GetFiles(dir, "*.device").Length == 0; i++) Thread.Sleep(100);
                Ui.Run(main =>
                {
                    MethodInfo tick = typeof(MainForm).GetMethod("tPooling_Tick", BindingFlags.NonPublic | BindingFlags.Instance);
                    tick.Invoke(main, new object[] { main, EventArgs.Empty });
                    tick.Invoke(main, new object[] { main, EventArgs.Empty });
                    Assert.True(main.IsDeviceDetected);

                    Ui.Click(main, "New");
                    var timers = Ui.Open<Timers>(main, "Timers");
                    timers.TimerTransferTimeValue = 77;
                    Ui.LeaveScreen(main, timers);
                    Ui.Click(main, "Write To Device");
                    Ui.Find<Button>(Ui.Hosted(main), "btnWriteToDevice").PerformClick();
                    Application.DoEvents();
                    Assert.Contains("Success", Ui.Closed);

                    Ui.Click(main, "New");
                    Assert.Equal(5, JobTests.Device.TimerTransferTime.Duration.PropertyValue);
                    Ui.Closed.Clear();
                    Ui.Click(main, "Read From Device");
                    Assert.Contains("Success", Ui.Closed);
                    Assert.Equal(77, JobTests.Device.TimerTransferTime.Duration.PropertyValue);
                    Assert.Equal(77, Ui.Open<Timers>(main, "Timers").TimerTransferTimeValue);
                });
            }
            finally
            {
                Ui.Run(main =>
                {
                    MainForm.serialPort.Close();
                    main.IsDevicePresent = main.IsDeviceConnected = main.IsDeviceDetected = false;
                });
                standIn.Kill();
                standIn.WaitForExit();
                Environment.SetEnvironmentVariable("CONTROLLER_STANDIN_DIR", before);
                Directory.Delete(dir, true);
            }
        }
    }
}
