/*
 * Drives the program's controllers and pages through fake views and a pseudo-terminal peer. The
 * tests cover configuration files, saving pages on leave, the summary table, Modbus map flashing,
 * the sniffer log and the device information table. Each test instance wires a new FakeMainView to
 * a MainFormController and resets it with New. The device model, the GSM settings and
 * MainForm.serialPort are static and shared, however, which is why parallel runs are disabled.
 * Message boxes are captured through MessageBoxes.Answer and device traffic through PtyPeer.
 */
using System;
using System.Collections.Generic;
using System.Data;
using System.IO;
using System.Linq;
using System.Reflection;
using System.Threading;
using System.Windows.Forms;
using Cyberex.Classes;
using Cyberex.Controller;
using Cyberex.Model;
using Cyberex.UI;
using Cyberex.View;
using Xunit;

namespace Cyberex.Tests
{
    public class JobTests
    {
        private readonly FakeMainView main = new FakeMainView();

        /// <summary>
        /// xUnit builds a new instance for every test, so each test starts from a model that New
        /// has just reset. The controller must subscribe before New raises its event.
        /// </summary>
        public JobTests()
        {
            new MainFormController(main);
            main.New();
        }

        /// <summary>
        /// Keeps the table it is given and raises the load and save events on demand. Save sets
        /// FileName before raising the event so the name is in place when the handler runs.
        /// </summary>
        private sealed class SummaryView : IConfigurationSummaryView
        {
            public event EventHandler<EventArgs> LoadConfigurationSummary;
            public event EventHandler<EventArgs> SaveConfigurationToFile;
            public event EventHandler<EventArgs> WriteConfigurationToDevice;
            public string FileName { get; set; }
            public DataTable Table;
            public void SetGridViewData(DataTable table) { Table = table; }
            public void Load() { LoadConfigurationSummary(this, EventArgs.Empty); }
            public void Save(string file) { FileName = file; SaveConfigurationToFile(this, EventArgs.Empty); }
        }

        /// <summary>
        /// FlashModbusMapController needs a view. This one ignores the GCU type list and never
        /// raises its event, so tests call GetDataPackets directly.
        /// </summary>
        private sealed class FlashView : IFlashModbusMapView
        {
            public List<string> SetGCUType { set { } }
            public event EventHandler<EventArgs> FlashModbusMapToDevice;
        }

        /// <summary>
        /// Calls a page's private Leave handler by name, in place of focus leaving the page. A
        /// misspelt name makes GetMethod return null and the Invoke throw.
        /// </summary>
        private static void Leave(Form page, string handler)
        {
            page.GetType().GetMethod(handler, BindingFlags.Instance | BindingFlags.NonPublic).Invoke(page, new object[] { page, EventArgs.Empty });
        }

        /// <summary>
        /// Searches the whole control tree of the page. Single throws if there is no match or more
        /// than one.
        /// </summary>
        private static T Control<T>(Form page, string name) where T : Control
        {
            return (T)page.Controls.Find(name, true).Single();
        }

        [Fact]
        public void NewSaveOpen_SmcRoundTrip()
        {
            SummaryView summary = new SummaryView();
            new ConfigurationSummaryController(summary);
            MainFormController.lt500Device.DigitalInput1.Status = new PropertyModel("", "", 1, "");
            MainFormController.lt500Device.RS485.BaudRate = new PropertyModel("", "", 5, "");
            MainFormController.lt500Device.GPRS.APN = new PropertyModel("", "", 0, "internet");
            string file = Path.Combine(Path.GetTempPath(), "cyberex-roundtrip.smc");

            // Boxes are captured only while saving; New and Open run outside Answer.
            List<string> boxes = MessageBoxes.Answer(() => summary.Save(file));
            main.New();
            // Confirms that New really reset the input, so the value seen after Open must come
            // from the file.
            Assert.Equal(0, MainFormController.lt500Device.DigitalInput1.Status.PropertyValue);
            main.Open(file);

            Assert.Equal(new[] { "Success" }, boxes);
            Assert.Equal(1, MainFormController.lt500Device.DigitalInput1.Status.PropertyValue);
            // The stored value 5 reads back in display form as 38400. The APN comparison ignores
            // trailing whitespace.
            Assert.Equal("38400", MainFormController.lt500Device.RS485.BaudRate.PropertyDisplayValue);
            Assert.Equal("internet", MainFormController.lt500Device.GPRS.APN.PropertyDisplayValue.TrimEnd());
        }

        [Fact]
        public void Open_RejectsFileOfAnotherDevice()
        {
            string file = Path.Combine(Path.GetTempPath(), "cyberex-other.smc");
            // The record sits under an element named for another device. Level_x0020_1 is the XML
            // encoding of a column named Level 1.
            File.WriteAllText(file, "<DocumentElement><AT1000><Level_x0020_1>DigitalInput1</Level_x0020_1><Level_x0020_2>Status</Level_x0020_2><Value>1</Value></AT1000></DocumentElement>");

            List<string> boxes = MessageBoxes.Answer(() => main.Open(file));

            Assert.Equal(new[] { "Error" }, boxes);
            // The rejected file must leave the model as New left it.
            Assert.Equal(0, MainFormController.lt500Device.DigitalInput1.Status.PropertyValue);
        }

        [Fact]
        public void Pages_SaveIntoDeviceModelOnLeave()
        {
            // Every page below writes into this same static object.
            LT500DeviceModel model = MainFormController.lt500Device;

            // Each page gets the value under test through its property, and then its Leave handler
            // pushes that value into the model.
            DigitalInputs digital = new DigitalInputs(main) { DigitalInput2EnableAlarm = 1 };
            Leave(digital, "DigitalInputs_Leave");
            AnalogInputs analog = new AnalogInputs(main) { AnalogInput1AlarmThreshold = 250 };
            Leave(analog, "AnalogInputs_Leave");
            Outputs outputs = new Outputs(main) { Output2Logic = 1 };
            Leave(outputs, "Outputs_Leave");
            // Modbus, RS485 and TestingConfiguration are built without the main view.
            Modbus modbus = new Modbus { SlaveId = 7, GCUPollingRate = 4 };
            Leave(modbus, "Modbus_Leave");
            RS485 rs485 = new RS485 { Parity = 2 };
            Leave(rs485, "RS485_Leave");
            ServerCommunication gprs = new ServerCommunication(main) { ConnectionMode = 1, APN = "web" };
            Leave(gprs, "tpServerCommunication_Leave");
            TestingConfiguration testing = new TestingConfiguration { ServerIP = "127.0.0.1" };
            Leave(testing, "TempFormForTesting_Leave");

            // Indices are checked through their display text: alarm 1 shows Enable, logic 1 Active
            // Low, polling rate 4 10 sec, parity 2 Even and connection mode 1 Server.
            Assert.Equal("Enable", model.DigitalInput2.Alarm.PropertyDisplayValue);
            Assert.Equal(250, model.AnalogInput.AlarmThreshold.PropertyValue);
            Assert.Equal("Active Low", model.Output2.Logic.PropertyDisplayValue);
            Assert.Equal(7, model.Modbus.SlaveId.PropertyValue);
            Assert.Equal("10 sec", model.Modbus.GCUPollingRate.PropertyDisplayValue);
            Assert.Equal("Even", model.RS485.Parity.PropertyDisplayValue);
            Assert.Equal("Server", model.GPRS.ConnectionMode.PropertyDisplayValue);
            Assert.Equal("web", model.GPRS.APN.PropertyDisplayValue);
            Assert.Equal("127.0.0.1", model.TestingParameters.ServerIP.PropertyDisplayValue);
            // A new page must read the saved value back from the model.
            Assert.Equal(1, new DigitalInputs(main).DigitalInput2EnableAlarm);
        }

        [Fact]
        public void GsmPage_KeepsItsValuesForTheNextVisit()
        {
            // The results are checked against MainFormController.gsm, not lt500Device.
            GSM gsm = new GSM { EnableGSMCommunication = true, MobileNumber = "9876543210", AccessLevel = 1, ServiceProvider = "net", IMEINumber = "356938035643809" };
            Leave(gsm, "GSM_Leave");

            // A fresh page must show what the first page left behind.
            GSM reopened = new GSM();

            Assert.True(reopened.EnableGSMCommunication);
            Assert.Equal("9876543210", reopened.MobileNumber);
            Assert.Equal("356938035643809", reopened.IMEINumber);
            Assert.Equal(1, reopened.AccessLevel);
            Assert.Equal("net", reopened.ServiceProvider);
            // Access level 1 shows as Read Write.
            Assert.Equal("Read Write", MainFormController.gsm.AccessLevel.PropertyDisplayValue);
        }

        [Fact]
        public void GsmPage_LeftWithASimPinThatDoesNotFit_KeepsTheHeldPin()
        {
            // A PIN of 12345 is held before the page is opened.
            MainFormController.gsm.SimPin = new PropertyModel("", "", 12345, "");
            GSM gsm = new GSM { AccessLevel = 1 };
            // The ten digits 9876543210 exceed Int32.MaxValue, 2147483647.
            Control<TextBox>(gsm, "txtSIMPIN").Text = "9876543210";

            Leave(gsm, "GSM_Leave");

            // The held PIN survives, while the access level from the same visit is still saved.
            Assert.Equal(12345, new GSM().SimPin);
            Assert.Equal(1, MainFormController.gsm.AccessLevel.PropertyValue);
        }

        [Fact]
        public void Summary_ListsEveryParameterWithItsShownValue()
        {
            SummaryView summary = new SummaryView();
            new ConfigurationSummaryController(summary);

            // Load raises the event, and the controller answers through SetGridViewData.
            summary.Load();

            // After New the table has 29 rows. Each row has four cells, from its group down to the
            // shown value, as the baud row with its default 9600 shows.
            Assert.Equal(29, summary.Table.Rows.Count);
            DataRow baud = summary.Table.Rows.Cast<DataRow>().Single(r => (string)r["Level 2"] == "Baud Rate");
            Assert.Equal(new object[] { "GCU Communication", "RS485", "Baud Rate", "9600" }, baud.ItemArray);
            Assert.Equal("APN", summary.Table.Rows.Cast<DataRow>().Single(r => (string)r["Level 2"] == "APN")["Value"]);
        }

        [Fact]
        public void ModbusMapSheet_IsFlashedAsCheckedPackets()
        {
            // Four untyped columns hold three text lines and a header row, then two map rows and a
            // row whose Id is null.
            DataTable sheet = new DataTable();
            for (int i = 0; i < 4; i++) sheet.Columns.Add("C" + i, typeof(object));
            sheet.Rows.Add("LT500 Modbus map GC1200");
            sheet.Rows.Add("Number of slaves 1");
            sheet.Rows.Add("Map start address is 40001");
            sheet.Rows.Add("Id", "Function", "Register", "Length");
            sheet.Rows.Add("1", 3, 100, 1);
            sheet.Rows.Add("2", 4, 300, 2);
            sheet.Rows.Add(DBNull.Value, 9, 9, 9);

            List<string> boxes;
            PtyPeer device;
            // The peer answers every message with its default reply and stops recording when
            // disposed.
            using (device = new PtyPeer())
            {
                FlashModbusMapController controller = new FlashModbusMapController(new FlashView());
                boxes = MessageBoxes.Answer(() => controller.GetDataPackets(sheet));
            }

            Assert.Equal(new[] { "Success" }, boxes);
            // The flash goes out as exactly three messages: an opening request, one data frame and
            // a closing message.
            Assert.Equal(new byte[] { 0x00, 0x04, 0x00, 0xB0, 0x07, 0x00, 0x00 }, device.Messages[0]);
            byte[] frame = device.Messages[1];
            Assert.Equal(new byte[] { 0x00, 0xB0, 0x07, 0x00, (byte)'G', (byte)'C', 12, 0, 1, 0x41, 0x9C, 3, 100, 0, 1, 4, 0x2C, 0x01, 2 }, frame.Take(frame.Length - 2));
            // The frame ends in a CRC over every byte before it, read as BitConverter reads it on
            // this machine. The null-Id row adds nothing to the frame.
            Assert.Equal(Validation.GetCRC(frame, frame.Length - 2), BitConverter.ToUInt16(frame, frame.Length - 2));
            byte[] closing = device.Messages[2];
            Assert.Equal(new byte[] { 0xFF, 0xFF, 0xFF, 0xFF }, closing.Take(4));
            // The closing message repeats the frame's CRC after four 0xFF bytes.
            Assert.Equal(BitConverter.ToUInt16(frame, frame.Length - 2), BitConverter.ToUInt16(closing, 4));
            Assert.Equal(3, device.Messages.Count);

            // A map longer than the 1000-byte image is not flashed cut short.
            sheet.Rows.RemoveAt(sheet.Rows.Count - 1);
            for (int i = 0; i < 250; i++) sheet.Rows.Add("3", 3, 100, 1);
            using (device = new PtyPeer())
            {
                boxes = MessageBoxes.Answer(() => new FlashModbusMapController(new FlashView()).GetDataPackets(sheet));
            }

            // Not even the opening request may be sent, so the size check has to pass before
            // anything is written.
            Assert.DoesNotContain("Success", boxes);
            Assert.Empty(device.Messages);
        }

        [Fact]
        public void Sniffer_KeepsTheLast500Frames()
        {
            // The relative path puts the log under the working directory. Any earlier log is
            // deleted so the line count starts from zero.
            string file = Path.Combine("Sniffer", "SnifferParameter.txt");
            if (File.Exists(file)) File.Delete(file);

            // The port gets a 300 ms read timeout instead of the peer's default of 4000 ms.
            using (PtyPeer device = new PtyPeer(300))
            {
                main.StartSniffer();
                for (int i = 0; i < 505; i++)
                {
                    // Frame i carries i as a high and a low byte, so frame 504 sends 1 and 248.
                    device.Send(new byte[] { 2, 0x1A, (byte)(i / 256), (byte)(i % 256) });
                }

                // The file is not read while the sniffer writes it (a reader would make an append fail).
                DateTime end = DateTime.Now.AddSeconds(60);
                // Waits up to 60 s until the program has taken every byte off the port. It then
                // allows 1.5 s for writing, stops the sniffer, and waits 0.5 s more.
                while (DateTime.Now < end && MainForm.serialPort.BytesToRead > 0)
                {
                    Thread.Sleep(100);
                }

                Thread.Sleep(1500);
                main.IsSnifferStart = false;
                Thread.Sleep(500);
            }

            string[] lines = File.ReadAllLines(file);
            Assert.Equal(500, lines.Length);
            // Frames 0 to 4 are dropped: the first kept line is frame 5 (0 and 5) and the last is
            // frame 504 (1 and 248), 500 lines in all.
            Assert.Equal("0x1A : 0 5 ", lines[0]);
            Assert.Equal("0x1A : 1 248 ", lines[499]);
        }

        [Fact]
        public void DeviceInformation_TableFromTheDeviceReplies()
        {
            byte[] info = new byte[62];
            // Both replies open with the same two 0x0F bytes as the peer's default answer, and the
            // assertions below fix what the controller must make of the rest.
            info[0] = info[1] = 0x0F;
            info[2] = 5; info[3] = 0;
            BitConverter.GetBytes(0x0A0B0C0D).CopyTo(info, 4);
            info[20] = 2; info[21] = 1; info[24] = 1; info[25] = 5;
            info[26] = 0x34; info[27] = 0x12;
            for (int i = 28; i <= 35; i++) info[i] = 255;
            info[36] = 255; info[37] = 255;
            info[39] = 6; info[40] = (byte)'L'; info[41] = (byte)'T'; info[43] = 1;
            for (int i = 49; i <= 56; i++) info[i] = 255;
            info[57] = 2;
            byte[] plm = new byte[62];
            plm[0] = plm[1] = 0x0F;
            plm[2] = 41; plm[6] = 42;
            plm[10] = 255; plm[12] = 255; plm[18] = 255;
            System.Text.Encoding.ASCII.GetBytes("LT500UNIQUE000000001").CopyTo(plm, 20);

            DeviceInfoView view = new DeviceInfoView();
            using (PtyPeer device = new PtyPeer())
            {
                // Requests are routed by their second byte: 0x0A gets the info reply, 0x0E the
                // other one, and any other request gets no reply.
                device.Reply = request => request[1] == 0x0A ? info : request[1] == 0x0E ? plm : null;
                // The view's table is filled during construction, so all device traffic happens
                // inside this using block.
                new DeviceInformationController(view);
            }

            // Rows are keyed by their first cell, the parameter name, and hold the second cell as
            // their text.
            Dictionary<string, string> rows = view.Table.Rows.Cast<DataRow>().ToDictionary(r => (string)r[0], r => (string)r[1]);
            Assert.Equal("LT500 (R1.2)", rows["Product Id"]);
            Assert.Equal("0-0-0-A0B0C0D", rows["Serial No."]);
            Assert.Equal("SM41 (R1.5)", rows["Firmware PLM id"]);
            Assert.Equal("1234", rows["Firmware Checksum(Hex)"]);
            Assert.Equal("NA", rows["Firmware Updated Date"]);
            Assert.Equal("Icons And Strings Flashed", rows["Icons & String Package Flash status"]);
            Assert.Equal("LT500UNIQUE000000001", rows["LT Unique Id"]);
        }

        /// <summary>
        /// Keeps the table handed to GetDeviceInfo for the assertions.
        /// </summary>
        private sealed class DeviceInfoView : IDeviceInfoView
        {
            public DataTable Table;
            public void GetDeviceInfo(DataTable table) { Table = table; }
        }
    }
}
