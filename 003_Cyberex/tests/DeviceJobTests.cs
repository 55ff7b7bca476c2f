using System;
using System.Diagnostics;
using System.IO;
using System.Threading;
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
            string dir = Path.Combine(Path.GetTempPath(), "standin-" + Guid.NewGuid().ToString("N"));
            Directory.CreateDirectory(dir);
            Environment.SetEnvironmentVariable("CONTROLLER_STANDIN_DIR", dir);
            ProcessStartInfo start = new ProcessStartInfo("mono", string.Format("\"{0}\" --port {1}/ttyGC0 --series LT --product 5:0",
                Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "ControllerStandIn.exe"), dir))
            { UseShellExecute = false, RedirectStandardOutput = true };
            start.EnvironmentVariables["CONTROLLER_STANDIN_DIR"] = dir;
            Process standIn = Process.Start(start);
            standIn.BeginOutputReadLine();
            try
            {
                for (int i = 0; i < 100 && Directory.GetFiles(dir, "*.device").Length == 0; i++) Thread.Sleep(100);

                FakeMainView main = new FakeMainView();
                MainFormController controller = new MainFormController(main);
                main.New();
                main.Tick();
                main.Tick();
                Assert.True(main.IsDeviceConnected && main.IsDeviceDetected);

                MainFormController.lt500Device.Output1.Logic.PropertyValue = 1;
                MainFormController.lt500Device.GPRS.APN.PropertyDisplayValue = "standin.apn";
                SummaryView summary = new SummaryView();
                new ConfigurationSummaryController(summary);
                Assert.Equal(new[] { "Success" }, MessageBoxes.Answer(summary.Write));

                main.New();
                Assert.Equal(new[] { "Success" }, MessageBoxes.Answer(main.ReadFromDevice));
                Assert.Equal(1, MainFormController.lt500Device.Output1.Logic.PropertyValue);
                Assert.Equal("standin.apn", MainFormController.lt500Device.GPRS.APN.PropertyDisplayValue.Trim());
            }
            finally
            {
                MainForm.serialPort.Close();
                standIn.Kill();
                standIn.WaitForExit();
                Environment.SetEnvironmentVariable("CONTROLLER_STANDIN_DIR", null);
                Directory.Delete(dir, true);
            }
        }
    }
}
