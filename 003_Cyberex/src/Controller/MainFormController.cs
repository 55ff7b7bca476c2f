/*
 * Keeps the configuration shared by every page controller in the static lt500Device model (plus a
 * separate static gsm model) and moves it between XML files, the embedded device map and a device
 * on MainForm.serialPort. The constructor clears the device flags, subscribes to the main form's
 * events and loads the device map into DeviceMapModel's static properties; the device reads depend
 * on those properties for their start addresses and counts. A device read fills two flat lists,
 * numeric then string, which SetConfigurationFromDevice assigns to the model's properties by
 * position. The polling tick and USBConnectionWatcher together move the view's present, connected
 * and detected flags through their states.
 */
namespace Cyberex.Controller
{
    using System;
    using System.Collections.Generic;
    using System.Configuration;
    using System.Data;
    using System.IO;
    using System.Linq;
    using System.Reflection;
    using System.Runtime.InteropServices;
    using System.Text;
    using System.Threading.Tasks;
    using System.Windows.Forms;
    using System.Xml;
    using Cyberex.Classes;
    using Cyberex.Model;
    using Cyberex.UI;
    using Cyberex.View;

    /// <summary>
    /// This class is having all main form controller operations
    /// </summary>
    public class MainFormController
    {
        #region ClassMemberDeclaration

        /// <summary>
        /// Creating an object for LT500
        /// </summary>
        public static LT500DeviceModel lt500Device = LT500DeviceModel.GetObject(
             new DigitalInputModel(0, 0),
        new DigitalInputModel(0, 0),
        new AnalogInputModel(0, 0, 0, new[] { 10, 0, 1000 }),
        new OutputModel(0, 0),
        new OutputModel(0, 0),
        new ModbusModel(0, 1, 1000, 3, 2, 0, 1, new[] { 1, 0, 1000 }, new[] { 3, 0, 2000 }, new[] { 1, 0, 1000 }),
        new RS485Model(0, 3, 0, 0),
        new GPRSModel(0, "APN", 0, 0),
        new TestingConfigurationModel(string.Empty, string.Empty, string.Empty),
        false);

        /// <summary>
        /// GSM page values. GSM is not part of LT500DeviceModel, so they stay out of files and the
        /// device.
        /// </summary>
        public static GSMModel gsm = new GSMModel(0, 0, 0, 0, 0, 0, 0, string.Empty, 0, 0);

        /// <summary>
        /// Crating and object for progress bar
        /// </summary>
        private ProgressBar progressBar;

        /// <summary>
        /// Interface reference for IMainFormView
        /// </summary>
        private IMainFormView view;

        /// <summary>
        /// Creating an object for Device detection
        /// </summary>
        private DeviceDetection deviceDetection = new DeviceDetection();
        #endregion

        /// <summary>
        /// This is a constructor for MainFormController class
        /// </summary>
        /// <param name="view">instance of IMainFormView</param>
        public MainFormController(IMainFormView view)
        {
            this.view = view;

            // All three device flags are cleared before any handler is attached, so the first
            // polling tick starts from the "not present" state.
            this.Initialize();
            view.ReadConfigurationFromFile += this.ReadConfigurationFromFile;
            // Page controllers read MainFormController.lt500Device afresh each time they load or
            // save, so a model replaced by NewConfiguration is what they see on their next
            // Initialize or SaveData.
            view.NewConfiguration += this.NewConfiguration;
            view.PoolingTimerTick += this.PoolingTimerTick;
            view.ReadConfigurationFromDevice += this.ReadConfigurationFromDevice;
            view.ReadBufferParametersFromDevice += this.ReadBufferParametersFromDevice;

            // Loading the map here is required: ReadNumericParametersFromDevice and
            // ReadStringParametersFromDevice convert DeviceMapModel values into addresses and
            // counts. SetDeviceMapConfiguration has no catch, so a failure while loading the map
            // escapes this constructor.
            this.SetDeviceMapConfiguration("LT500", "R1");
        }

        /// <summary>
        /// This method will create a new configuration from factory default
        /// </summary>
        /// <param name="sender">source object reference</param>
        /// <param name="e">event arguments</param>
        private void NewConfiguration(object sender, EventArgs e)
        {
            // The shared model is replaced with an object built from the same values as the field
            // initializer, except that the last argument is true here where the initializer passes
            // false.
            lt500Device = LT500DeviceModel.GetObject(
                new DigitalInputModel(0, 0),
        new DigitalInputModel(0, 0),
        new AnalogInputModel(0, 0, 0, new[] { 10, 0, 1000 }),
        new OutputModel(0, 0),
        new OutputModel(0, 0),
        new ModbusModel(0, 1, 1000, 3, 2, 0, 1, new[] { 1, 0, 1000 }, new[] { 3, 0, 2000 }, new[] { 1, 0, 1000 }),
        new RS485Model(0, 3, 0, 0),
        new GPRSModel(0, "APN", 0, 0),
        new TestingConfigurationModel(string.Empty, string.Empty, string.Empty),
        true);
            // gsm is reset separately because it is held outside the device model.
            gsm = new GSMModel(0, 0, 0, 0, 0, 0, 0, string.Empty, 0, 0);
        }

        /// <summary>
        /// This method will read the configuration from .xml file
        /// </summary>
        /// <param name="sender">source object reference</param>
        /// <param name="e">event arguments</param>
        private void ReadConfigurationFromFile(object sender, EventArgs e)
        {
            try
            {
                XmlDocument xDoc = new XmlDocument();
                // With no resolver, external resources referenced by the file are not fetched.
                // This first load only checks whether the file contains an LT500 element.
                xDoc.XmlResolver = null;
                xDoc.Load(view.ConfigurationFileName);

                // Any element named LT500 anywhere in the document passes the check. Without one,
                // the error message is shown and the model is left unchanged.
                if (xDoc.GetElementsByTagName("LT500").Count > 0)
                {
                    // SetConfiguration uses "Level 1" as a top-level model property name, "Level
                    // 2" as a PropertyDisplayName and "Value" as the value to store. "Level 0" is
                    // read but not consulted.
                    DataTable dt = new DataTable();
                    dt.TableName = "LT500";
                    dt.Columns.Add("Level 0");
                    dt.Columns.Add("Level 1");
                    dt.Columns.Add("Level 2");
                    dt.Columns.Add("Value");
                    // DataTable.ReadXml reads from this separate reader, which also has no
                    // resolver and ignores any DTD.
                    XmlReaderSettings readerSettings = new XmlReaderSettings();
                    readerSettings.XmlResolver = null;
                    readerSettings.DtdProcessing = DtdProcessing.Ignore;
                    using (XmlReader xmlReader = XmlReader.Create(view.ConfigurationFileName, readerSettings))
                    {
                        dt.ReadXml(xmlReader);
                    }

                    // Values are merged into the existing model, so properties that no row names
                    // keep their current values.
                    this.SetConfiguration(dt);
                }
                else
                {
                    Validation.ShowErrorMessage("Imcompatible configuration file selected");
                }
            }
            catch (Exception ex)
            {
                // Load or parse failures are only logged, and the user gets no message.
                // SetConfiguration catches its own errors, so they never reach this handler.
                ExceptionLogger.LogWrite(ex);
            }
        }

        /// <summary>
        /// This method will get timer run time and pooling manager will decide what should be displayed on UI
        /// </summary>
        /// <param name="sender">source object reference</param>
        /// <param name="e">event arguments</param>
        private void PoolingTimerTick(object sender, EventArgs e)
        {
            // Each tick advances one step. An absent device becomes present once
            // DetectDeviceAvailability succeeds. A present but unconnected device is connected and
            // queried on a later tick. Once the device is connected, ticks change nothing until
            // USBConnectionWatcher clears the flags.
            if (view.IsDevicePresent)
            {
                if (!view.IsDeviceConnected && deviceDetection.DetectDeviceAvailability())
                {
                    if (deviceDetection.ConnectAvailableDevice())
                    {
                        view.IsDeviceConnected = true;
                        for (int i = 0; i <= 4; i++)
                        {
                            if (deviceDetection.GetDeviceInfo())
                            {
                                view.IsDeviceDetected = true;
                                break;
                            }
                            else
                            {
                                // Clearing connected as well as detected lets the next tick repeat
                                // the whole connect-and-query sequence while the device is still
                                // present.
                                view.IsDeviceDetected = false;
                                view.IsDeviceConnected = false;
                                break;
                            }
                        }
                    }
                    else
                    {
                        // Present stays true, so the next tick tries the connection again.
                        view.IsDeviceConnected = false;
                    }
                }
            }
            else
            {
                // Presence is the only flag set here. Connecting waits for a following tick.
                if (deviceDetection.DetectDeviceAvailability())
                {
                    view.IsDevicePresent = true;
                }
            }
        }

        /// <summary>
        /// This method will read the configuration from the device
        /// </summary>
        /// <param name="sender">source object reference</param>
        /// <param name="e">event arguments</param>
        private void ReadConfigurationFromDevice(object sender, EventArgs e)
        {
            // The string read starts only if the numeric read succeeded, because &&
            // short-circuits. The model is updated only when both reads succeed and at least one
            // numeric value arrived; if both succeed with an empty numeric list, no message is
            // shown.
            List<int> deviceParameters = new List<int>();
            List<string> return_StringData = new List<string>();
            if (this.ReadNumericParametersFromDevice(out deviceParameters) && this.ReadStringParametersFromDevice(out return_StringData))
            {
                if (deviceParameters.Count > 0)
                {
                    this.SetConfigurationFromDevice(deviceParameters, return_StringData);
                    Validation.ShowSuccessMessage("Parameters read successfully");

                    // ReadNumericParametersFromDevice created and showed this progress bar. It is
                    // closed here once the model has been updated.
                    this.progressBar.Close();
                }
            }
            else
            {
                // This message appears when either read returns false, whichever of the two
                // failed.
                Validation.ShowErrorMessage("Parameters failed to read");
            }
        }

        /// <summary>
        /// This method reads Sniffer Data from the device Parameter Array and write it into text format. If it is greater than 500 lines then previous one will be overwritten
        /// </summary>
        /// <param name="sender">source of reference</param>
        /// <param name="e">Event arguments</param>
        private void ReadBufferParametersFromDevice(object sender, EventArgs e)
        {
            // The sniffer loop runs on a background task, so the UI thread is not blocked by the
            // serial reads. view.IsSnifferStart is checked before each record, so clearing it
            // stops the loop after the current read.
            Task.Factory.StartNew(() =>
            {
                while (view.IsSnifferStart)
                {
                    // The setting is re-read on every pass and its folder is created if missing.
                    // The file name is appended to the setting without a separator, so the setting
                    // must end in one for the file to land inside that folder.
                    string snifferParameter = ConfigurationManager.AppSettings.Get("snifferParameter");
                    if (!Directory.Exists(snifferParameter))
                    {
                        Directory.CreateDirectory(snifferParameter);
                    }

                    string fileName = snifferParameter + "SnifferParameter.txt";
                    string data = string.Empty;
                    string replaceData = " ";
                    byte[] totalLength = new byte[1];
                    int maxSnifferNumber = 500;

                    try
                    {
                        // Each record starts with a length byte N. N = 0 yields nothing; otherwise
                        // N + 1 more bytes are read, for example N = 3 reads 4 bytes.
                        MainForm.serialPort.Read(totalLength, 0, 1);
                        if (totalLength[0] > 0)
                        {
                            int readLength = totalLength[0] + 1;
                            byte[] snifferData = new byte[readLength];
                            MainForm.serialPort.Read(snifferData, 0, readLength);

                            // The first byte is written in hex and the rest in decimal with
                            // spaces. For example, bytes 0x1A, 5, 200 produce the line "0x1A : 5
                            // 200 ".
                            string firstValue = "0x" + snifferData[0].ToString("X");
                            data = data + data + firstValue + " : ";
                            for (int loop = 1; loop < snifferData.Length; loop++)
                            {
                                data = data + snifferData[loop] + replaceData;
                            }

                            using (StreamWriter streamWriter = File.AppendText(fileName))
                            {
                                streamWriter.WriteLine(data);
                            }

                            // After each append the file is capped: once it exceeds 500 lines, the
                            // oldest line is removed, so 501 lines become 500.
                            if (File.ReadLines(fileName).Count() > maxSnifferNumber)
                            {
                                string[] lines = File.ReadAllLines(fileName);
                                File.WriteAllLines(fileName, lines.Skip(1).ToArray());
                            }
                        }
                    }
                    catch (Exception ex)
                    {
                        // Read timeouts and I/O errors are only logged, and the loop carries on
                        // with the next read; a closed port is waited for, so reading goes on
                        // once the port opens again.
                        ExceptionLogger.LogWrite(ex);
                        while (view.IsSnifferStart && !MainForm.serialPort.IsOpen)
                        {
                            System.Threading.Thread.Sleep(100);
                        }
                    }
                }
            });
        }

        /// <summary>
        /// This method will initialize the form
        /// </summary>
        private void Initialize()
        {
            view.IsDeviceConnected = false;
            view.IsDeviceDetected = false;
            view.IsDevicePresent = false;
        }

        /// <summary>
        /// This method will set the LT500DeviceModel values with configuration file read
        /// </summary>
        /// <param name="configurationSummaryTable">Configuration summary data table</param>
        private void SetConfiguration(DataTable configurationSummaryTable)
        {
            try
            {
                // This local holds the same object as the static field, so every change lands in
                // the shared model. For every row, each top-level property is fetched before its
                // name is compared with "Level 1". A null top-level value throws at this point,
                // which ends the import with the earlier rows already applied.
                LT500DeviceModel lt500Device = MainFormController.lt500Device;
                PropertyInfo[] properties = lt500Device.GetType().GetProperties();
                foreach (DataRow dataRow in configurationSummaryTable.Rows)
                {
                    foreach (var prop in properties)
                    {
                        var level2Device = prop.GetValue(lt500Device, null);
                        var level2Properties = level2Device.GetType().GetProperties();
                        if (prop.Name == dataRow["Level 1"].ToString())
                        {
                            foreach (var lvl2Prop in level2Properties)
                            {
                                var propertyModel = lvl2Prop.GetValue(level2Device, null);
                                if (propertyModel != null && propertyModel.GetType() == typeof(PropertyModel))
                                {
                                    PropertyModel propModel = (PropertyModel)propertyModel;
                                    // A row updates each PropertyModel whose PropertyDisplayName
                                    // equals "Level 2". IsString decides whether "Value" is stored
                                    // as text or as an integer.
                                    if (propModel.PropertyDisplayName == dataRow["Level 2"].ToString())
                                    {
                                        if (propModel.IsString)
                                        {
                                            propModel.PropertyDisplayValue = Convert.ToString(dataRow["Value"]);
                                        }
                                        else
                                        {
                                            // A non-numeric "Value" makes Convert.ToInt32 throw.
                                            // The catch below then stops the import, and all later
                                            // rows are skipped.
                                            propModel.PropertyValue = Convert.ToInt32(dataRow["Value"]);
                                        }

                                        lvl2Prop.SetValue(level2Device, propModel, null);
                                    }
                                }
                            }
                        }
                    }
                }
            }
            catch (Exception ex)
            {
                ExceptionLogger.LogWrite(ex);
            }
        }

        /// <summary>
        /// This method will convert Numeric parameters from device to LT500Device
        /// </summary>
        /// <param name="deviceParameters">parameters as a collection format</param>
        /// <param name="stringParameters">string parameters</param>
        private void SetConfigurationFromDevice(List<int> deviceParameters, List<string> stringParameters)
        {
            try
            {
                // Values are assigned purely by position. Each numeric PropertyModel takes the
                // next integer and each string PropertyModel takes the next string, in the order
                // GetProperties returns the model's properties and their sub-properties. For
                // example, numeric A, string S and numeric B with lists [5, 7] and ["x"] give A=5,
                // S="x", B=7. Adding, removing or reordering model properties therefore shifts
                // every later value.
                LT500DeviceModel lt500Device = MainFormController.lt500Device;
                PropertyInfo[] properties = lt500Device.GetType().GetProperties();
                int readNumericLevel2ID = 0;
                int readNonNumericLevel2ID = 0;
                foreach (var prop in properties)
                {
                    // GSMModel-typed properties are skipped, so they consume no values from either
                    // list.
                    if (prop.GetValue(lt500Device, null).GetType() != typeof(GSMModel))
                    {
                        var level2Device = prop.GetValue(lt500Device, null);
                        var level2Properties = level2Device.GetType().GetProperties();
                        foreach (var lvl2Prop in level2Properties)
                        {
                            var propertyModel = lvl2Prop.GetValue(level2Device, null);
                            if (propertyModel != null && propertyModel.GetType() == typeof(PropertyModel))
                            {
                                PropertyModel propModel = (PropertyModel)propertyModel;
                                if (!propModel.IsString)
                                {
                                    // If a list is shorter than the number of matching properties,
                                    // ElementAt throws. The exception is logged, properties
                                    // already assigned keep their new values and the rest keep
                                    // their old ones.
                                    propModel.PropertyValue = deviceParameters.ElementAt(readNumericLevel2ID);
                                    lvl2Prop.SetValue(level2Device, propModel, null);
                                    readNumericLevel2ID++;
                                }
                                else
                                {
                                    propModel.PropertyDisplayValue = stringParameters.ElementAt(readNonNumericLevel2ID);
                                    lvl2Prop.SetValue(level2Device, propModel, null);
                                    readNonNumericLevel2ID++;
                                }
                            }
                        }
                    }
                }
            }
            catch (Exception ex)
            {
                ExceptionLogger.LogWrite(ex);
            }
        }

        /// <summary>
        /// This method will register a notification for device detection
        /// </summary>
        /// <param name="guid">Class GUID value reference</param>
        /// <param name="ptr">pointer</param>
        public void RegisterNotification(ref Guid guid, IntPtr ptr)
        {
            // Registration is delegated to the DeviceDetection instance that the polling tick also
            // uses.
            this.deviceDetection.RegisterNotification(ref guid, ptr);
        }

        /// <summary>
        /// This method will fetch any new device connected or disconnected in the USB
        /// </summary>
        /// <param name="m">System.Windows.Forms.Message</param>
        public void USBConnectionWatcher(ref Message m)
        {
            try
            {
                const int WM_DEVICECHANGE = 0x0219;
                // Only device-change messages whose wParam is arrival or remove-complete are
                // examined. The non-short-circuit | on the two bools gives the same result as ||.
                if (m.Msg == WM_DEVICECHANGE)
                {
                    const int DBT_DEVICEARRIVAL = 0x8000;
                    const int DBT_DEVICEREMOVECOMPLETE = 0x8004;
                    const int DBT_DEVTYP_DEVICEINTERFACE = 5;
                    int wparam = m.WParam.ToInt32();

                    if (wparam == DBT_DEVICEARRIVAL | wparam == DBT_DEVICEREMOVECOMPLETE)
                    {
                        DeviceDetection.DEV_BROADCAST_HDR devBroadCastHrd = new DeviceDetection.DEV_BROADCAST_HDR();
                        DeviceDetection.DEV_BROADCAST_DEVICEINTERFACE_1 devBroadCastDevInt1 = new DeviceDetection.DEV_BROADCAST_DEVICEINTERFACE_1();
                        // Only the header is marshalled first, so its device type can be checked
                        // before the larger interface structure is read. Other device types are
                        // ignored.
                        Marshal.PtrToStructure(m.LParam, devBroadCastHrd);

                        if (devBroadCastHrd.dbchDeviceType == DBT_DEVTYP_DEVICEINTERFACE)
                        {
                            Marshal.PtrToStructure(m.LParam, devBroadCastDevInt1);

                            char[] name = devBroadCastDevInt1.dbcc_name;
                            string strName = new string(name);

                            // The name buffer is cut at its first '\0'. A name with no terminator
                            // is ignored entirely.
                            int idx = strName.IndexOf('\0');
                            if (idx != -1)
                            {
                                strName = strName.Substring(0, idx);

                                // The vendor and product IDs are matched in any letter case,
                                // since the device path can report upper, mixed or lower case.
                                if (strName.ToUpperInvariant().Contains("VID_15A2") & strName.ToUpperInvariant().Contains("PID_0500"))
                                {
                                    if (wparam == DBT_DEVICEARRIVAL)
                                    {
                                        // Arrival only marks the device as present. Connecting is
                                        // left to the next polling tick.
                                        this.view.IsDevicePresent = true;
                                    }
                                    else if (wparam == DBT_DEVICEREMOVECOMPLETE)
                                    {
                                        // Removal clears all three flags, so polling starts again
                                        // from the absent state.
                                        view.IsDevicePresent = false;
                                        view.IsDeviceConnected = false;
                                        view.IsDeviceDetected = false;
                                    }
                                }
                            }
                        }
                    }
                }
            }
            catch (Exception ex)
            {
                ExceptionLogger.LogWrite(ex);
            }
        }

        /// <summary>
        /// This method will read the numeric configurations from the device
        /// </summary>
        /// <param name="deviceParameters">collection object for device parameters</param>
        /// <returns>returns true or false</returns>
        private bool ReadNumericParametersFromDevice(out List<int> deviceParameters)
        {
            int device_TotalParameters = 0;
            // The request is [0, 3, then the start address as four bytes in BitConverter order].
            // Only 7 of the 9 bytes are sent, so byte 6 is zero.
            byte[] sendPacket = new byte[9];
            byte[] receivePacket = new byte[7];
            byte[] receiveBlock = new byte[64];
            int integerStartAddress = Convert.ToInt32(DeviceMapModel.IntegerParamsStartAddress, 16);
            ushort device_CRC = 0;
            ushort local_CRC = 0;
            int totalNumberOfIntParameters = Convert.ToInt32(DeviceMapModel.GUIIntegerParamsPerProfile);
            int write_understood = 15;
            ushort deviceParameter = 0;
            deviceParameters = new List<int>();

            // This progress bar is later closed by ReadConfigurationFromDevice on success.
            progressBar = new ProgressBar();

            progressBar.ProgressBarValue = 0;

            sendPacket[0] = 0;
            sendPacket[1] = 3;
            Array.Copy(BitConverter.GetBytes(integerStartAddress), 0, sendPacket, 2, 4);

            try
            {
                MainForm.serialPort.DiscardInBuffer();

                System.Threading.Thread.Sleep(60);

                MainForm.serialPort.Write(sendPacket, 0, 7);

                MainForm.serialPort.DtrEnable = true;

                MainForm.serialPort.DiscardOutBuffer();

                System.Threading.Thread.Sleep(60);

                MainForm.serialPort.Read(receivePacket, 0, 7);

                // The device must echo 15 in both of the first two reply bytes. Otherwise the read
                // fails before the progress bar is shown.
                if (receivePacket[0] == write_understood & receivePacket[1] == write_understood)
                {
                    progressBar.Show();
                    while (device_TotalParameters < totalNumberOfIntParameters)
                    {
                        // Each block is requested with [15, 15]. The 62-byte reply carries 60 data
                        // bytes followed by a two-byte CRC at offset 60, which is compared with
                        // Validation.GetCRC over those 60 bytes.
                        Array.Clear(sendPacket, 0, 7);
                        sendPacket[0] = 15;
                        sendPacket[1] = 15;
                        MainForm.serialPort.DiscardInBuffer();
                        MainForm.serialPort.Write(sendPacket, 0, 2);

                        for (int counter = 0; counter <= 4; counter++)
                        {
                            MainForm.serialPort.DiscardOutBuffer();

                            System.Threading.Thread.Sleep(60);

                            MainForm.serialPort.Read(receiveBlock, 0, 62);
                            local_CRC = Validation.GetCRC(receiveBlock, 60);
                            device_CRC = BitConverter.ToUInt16(receiveBlock, 60);

                            if (local_CRC == device_CRC)
                            {
                                // A valid block holds up to 30 two-byte values at offsets 0 to 58.
                                // Reading stops at the required count; with 45 parameters, block
                                // one gives 30 and block two gives 15. A value of 65535 fails the
                                // whole read.
                                for (int loop = 0; loop <= 58; loop += 2)
                                {
                                    deviceParameter = BitConverter.ToUInt16(receiveBlock, loop);
                                    if (deviceParameter != 65535)
                                    {
                                        deviceParameters.Add(deviceParameter);
                                        device_TotalParameters++;
                                        if (device_TotalParameters >= totalNumberOfIntParameters)
                                        {
                                            break;
                                        }
                                    }
                                    else
                                    {
                                        return false;
                                    }
                                }

                                break;
                            }
                            else
                            {
                                // A CRC mismatch sends [15, 0] and reads again. A mismatch on the
                                // fourth read (counter 3) fails the whole read, so each block gets
                                // at most four reads.
                                if (counter == 3)
                                {
                                    return false;
                                }

                                Array.Clear(sendPacket, 0, 7);
                                sendPacket[0] = 15;
                                sendPacket[1] = 0;
                                MainForm.serialPort.DiscardInBuffer();
                                MainForm.serialPort.Write(sendPacket, 0, 2);
                            }
                        }

                        // Progress is the share of values read so far. For example, 30 of 45 gives
                        // 66.67, which Convert.ToInt32 rounds to 67.
                        progressBar.ProgressBarValue = Convert.ToInt32(((float)device_TotalParameters / (float)totalNumberOfIntParameters) * 100);
                    }

                    // The session ends with [0, 0] and a two-byte reply, whose content is not
                    // checked.
                    sendPacket[0] = 0;
                    sendPacket[1] = 0;
                    MainForm.serialPort.DiscardInBuffer();
                    MainForm.serialPort.Write(sendPacket, 0, 2);
                    MainForm.serialPort.DiscardOutBuffer();
                    MainForm.serialPort.Read(receivePacket, 0, 2);
                }
                else
                {
                    return false;
                }
            }
            catch (Exception ex)
            {
                // Timeouts and other serial errors are logged and turn into false. Any partial
                // list is not applied, because the caller only uses the values on success.
                ExceptionLogger.LogWrite(ex);
                return false;
            }

            return true;
        }

        /// <summary>
        /// This method will read the string configurations from the device
        /// </summary>
        /// <param name="deviceParameters">collection object for string parameters</param>
        /// <returns>returns true or false</returns>
        private bool ReadStringParametersFromDevice(out List<string> deviceParameters)
        {
            // Uses the same handshake and block protocol as the numeric read, but without the
            // initial pause and the DtrEnable step. Each string is fixed at 20 bytes, so the total
            // is count × 20 bytes.
            int stringStartAddress = Convert.ToInt32(DeviceMapModel.AuxStringParamsStartAddress, 16);
            int write_understood = 15;
            byte[] sendPacket = new byte[9];
            byte[] receivePacket = new byte[7];
            byte[] receiveBlock = new byte[64];
            ushort device_CRC = 0;
            StringBuilder stringBuilder = new StringBuilder();
            int totalNumberOfStringParameters = Convert.ToInt32(DeviceMapModel.AuxStringsPerProfile);
            deviceParameters = new List<string>();
            int stringIndex = 0;

            sendPacket[0] = 0;
            sendPacket[1] = 3;
            Array.Copy(BitConverter.GetBytes(stringStartAddress), 0, sendPacket, 2, 4);

            try
            {
                MainForm.serialPort.DiscardInBuffer();

                MainForm.serialPort.Write(sendPacket, 0, 7);

                MainForm.serialPort.DiscardOutBuffer();

                System.Threading.Thread.Sleep(60);

                MainForm.serialPort.Read(receivePacket, 0, 7);

                if (receivePacket[0] == write_understood & receivePacket[1] == write_understood)
                {
                    // With 4 strings the loop needs 80 bytes. Block one supplies 60 bytes (three
                    // strings) and block two supplies the remaining 20, after which the inner loop
                    // stops even though the block has more bytes.
                    while (stringIndex < totalNumberOfStringParameters * 20)
                    {
                        Array.Clear(sendPacket, 0, 7);
                        sendPacket[0] = 15;
                        sendPacket[1] = 15;
                        MainForm.serialPort.DiscardInBuffer();
                        MainForm.serialPort.Write(sendPacket, 0, 2);

                        for (int counter = 0; counter <= 4; counter++)
                        {
                            MainForm.serialPort.DiscardOutBuffer();

                            System.Threading.Thread.Sleep(60);

                            MainForm.serialPort.Read(receiveBlock, 0, 62);
                            ushort local_CRC = Validation.GetCRC(receiveBlock, 60);
                            device_CRC = BitConverter.ToUInt16(receiveBlock, 60);

                            if (local_CRC == device_CRC)
                            {
                                for (int loop = 0; loop <= 59 && stringIndex < totalNumberOfStringParameters * 20; loop++)
                                {
                                    // Each byte becomes one char without trimming, so any padding
                                    // bytes stay inside the 20-character string.
                                    stringBuilder.Append(Convert.ToChar(receiveBlock[loop]));
                                    stringIndex++;

                                    // A string is added to the list as soon as its 20th character
                                    // arrives.
                                    if (stringBuilder.Length == 20)
                                    {
                                        deviceParameters.Add(stringBuilder.ToString());
                                        stringBuilder.Clear();
                                    }
                                }

                                break;
                            }
                            else
                            {
                                // As in the numeric read, each block gets at most four reads
                                // before the whole read fails.
                                if (counter == 3)
                                {
                                    return false;
                                }

                                Array.Clear(sendPacket, 0, 7);
                                sendPacket[0] = 15;
                                sendPacket[1] = 0;
                                MainForm.serialPort.DiscardInBuffer();
                                MainForm.serialPort.Write(sendPacket, 0, 2);
                            }
                        }
                    }

                    // The closing packet is [0, 0], built only on the acknowledged path.
                    sendPacket[0] = 0;
                    sendPacket[1] = 0;
                }
                else
                {
                    return false;
                }

                // This closing write runs only after the request was acknowledged.
                MainForm.serialPort.DiscardInBuffer();
                MainForm.serialPort.Write(sendPacket, 0, 2);

                // The pause comes before the two-byte closing reply is read, and that reply is not
                // checked.
                System.Threading.Thread.Sleep(60);
                MainForm.serialPort.DiscardOutBuffer();
                MainForm.serialPort.Read(receivePacket, 0, 2);
            }
            catch (Exception ex)
            {
                ExceptionLogger.LogWrite(ex);
                return false;
            }

            return true;
        }

        /// <summary>
        /// This method will read the configuration xml file and set the class variables from it.
        /// </summary>
        /// <param name="deviceName">device name</param>
        /// <param name="revision">revision of the device</param>
        private void SetDeviceMapConfiguration(string deviceName, string revision)
        {
            XmlDocument xDoc = new XmlDocument();

            // The map is an embedded resource named after the device, e.g.
            // "Cyberex.DeviceMap.DeviceMap_LT500.xml".
            xDoc.Load(Assembly.GetExecutingAssembly().GetManifestResourceStream("Cyberex.DeviceMap.DeviceMap_" + deviceName + ".xml"));

            // Only the first SeriesConfiguration node and the first Revision node whose Id matches
            // are used. The revision text is inserted directly into the XPath expression.
            XmlNodeList seriesConfigurationList = xDoc.SelectNodes("/PriridorControllerDeviceMap/SeriesConfiguration");
            XmlNodeList productConfigurationList = xDoc.SelectNodes("/PriridorControllerDeviceMap/Product/Revision[@Id='" + revision + "']");

            int seriesConfigurationPropertiesCount = 0;
            int productConfigurationPropertiesCount = 0;
            // DeviceMapModel properties are filled by position, in GetProperties order. Children
            // of the series node come first, then children of the revision node. For example, with
            // 3 series children and 2 revision children, properties 1–3 take series text and 4–5
            // take revision text. Properties beyond both counts are left unchanged.
            foreach (PropertyInfo prop in typeof(DeviceMapModel).GetProperties())
            {
                if (seriesConfigurationPropertiesCount < seriesConfigurationList.Item(0).ChildNodes.Count)
                {
                    // The values are stored as inner text. SetValue on a static property ignores
                    // the target object, so passing the Type here has no effect on which property
                    // is set.
                    prop.SetValue(typeof(DeviceMapModel), seriesConfigurationList.Item(0).ChildNodes[seriesConfigurationPropertiesCount].InnerText, null);
                    seriesConfigurationPropertiesCount++;
                }
                else if (productConfigurationPropertiesCount < productConfigurationList.Item(0).ChildNodes.Count)
                {
                    prop.SetValue(typeof(DeviceMapModel), productConfigurationList.Item(0).ChildNodes[productConfigurationPropertiesCount].InnerText, null);
                    productConfigurationPropertiesCount++;
                }
            }
        }
    }
}
