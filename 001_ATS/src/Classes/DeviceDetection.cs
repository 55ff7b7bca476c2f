/*
 * Finds the controller's serial port through WMI, opens and probes it on the shared
 * MainForm.serialPort, and reads the controller's identity block into the static deviceInfo model.
 * It also declares the Win32 interop used to register a window for device-change messages.
 * DetectDeviceAvailability must succeed first, because it stores the port name that
 * ConnectAvailableDevice opens; GetDeviceInfo and LoadNewDeviceInfo assume the port is open after
 * that. Every exchange writes seven request bytes, with the second byte choosing the command, then
 * sleeps and reads up to 62 bytes, and it accepts the reply only if its first two bytes are both
 * 0x0F. Failures are logged through ExceptionLogger and returned as an empty string or false.
 */
using System;
using System.Collections.Generic;
using System.Runtime.InteropServices;
using System.Windows.Forms;
using ATS.Model;
using ATS.UI;
using System.Management;

namespace ATS.Classes
{
    public class DeviceDetection
    {
        #region Declarations

        /// <summary>
        /// Port name such as "COM5", written by DetectDeviceAvailability and read by
        /// ConnectAvailableDevice. It is static, so every instance shares the last port found, and
        /// it stays null until a detection succeeds.
        /// </summary>
        static string comPort = null;

        /// <summary>
        /// Managed copy of the filter structure passed to RegisterDeviceNotification. The
        /// sequential layout keeps the fields in native order. dbccName is only a two-byte slot for
        /// the variable-length name, so Marshal.SizeOf covers the fixed fields plus that one slot.
        /// </summary>
        [StructLayout(LayoutKind.Sequential)]
        public class DEV_BROADCAST_DEVICEINTERFACE
        {
            public Int32 dbccSize;
            public Int32 dbccDeviceType;
            public Int32 dbccReserved;
            public Guid dbccClassguid;
            public Int16 dbccName;
        }

        /// <summary>
        /// The same header followed by a fixed inline buffer of 255 UTF-16 characters, so a
        /// received broadcast can be marshalled together with its device path text.
        /// </summary>
        [StructLayout(LayoutKind.Sequential, CharSet = CharSet.Unicode)]
        public class DEV_BROADCAST_DEVICEINTERFACE_1
        {
            public int dbccSize;
            public int dbccDeviceType;
            public int dbccReserved;
            public Guid dbccClassguid;
            [MarshalAs(UnmanagedType.ByValArray, SizeConst = 255)]
            public char[] dbcc_name;
        }

        /// <summary>
        /// Common three-field header that begins every device broadcast. Reading it first gives
        /// dbchDeviceType, which tells which fuller structure the same pointer holds.
        /// </summary>
        [StructLayout(LayoutKind.Sequential)]
        public class DEV_BROADCAST_HDR
        {
            public int dbchSize;
            public int dbchDeviceType;
            public int dbchReserved;
        }

        /// <summary>
        /// Window message and device-change event codes read by MainFormController.USBConnectionWatcher.
        /// </summary>
        public static class Const
        {
            /// <summary>
            /// Windows sends this message when device configuration changes. Its wParam carries
            /// event codes such as DBT_DEVICEARRIVAL and DBT_DEVICEREMOVECOMPLETE.
            /// </summary>
            public const int WM_DEVICECHANGE = 0x0219;
        }

        /// <summary>
        /// Event codes compared with the message wParam: one for a device arriving and one for a
        /// completed removal.
        /// </summary>
        public const int DBT_DEVICEARRIVAL = 0x8000;
        public const int DBT_DEVICEREMOVECOMPLETE = 0x8004;

        public enum DEVTYPE
        {
            /// <summary>
            /// Type 5 marks a device-interface broadcast; RegisterNotification writes it into
            /// dbccDeviceType.
            /// </summary>
            DEVTYPE_DEVICEINTERFACE = 5
        }
        #endregion

        #region For Device Notification
        //For Register Device Notification
        [DllImport("user32.dll", SetLastError = true)]
        public static extern IntPtr RegisterDeviceNotification(IntPtr IntPtr, IntPtr NotificationFilter, Int32 Flags);

        /// <summary>
        /// Releases a handle returned by RegisterDeviceNotification; a nonzero result means
        /// success.
        /// </summary>
        [DllImport("user32.dll", CharSet = CharSet.Auto)]
        public static extern uint UnregisterDeviceNotification(IntPtr hHandle);
        #endregion

        #region To detect controller serial port connection
        /// <summary>
        /// Shared result of the latest LoadNewDeviceInfo call. That call replaces it with a fresh
        /// model before parsing, so after a mid-parse exception it holds only the fields set before
        /// the failure.
        /// </summary>
        public static DeviceInformationModel deviceInfo = new DeviceInformationModel();

        /// <summary>
        /// Builds a display string for the connected controller, or returns an empty string. It
        /// first sends command 0x0A and checks for the 0x0F 0x0F reply. LoadNewDeviceInfo then
        /// sends the same request again and parses the answer. Example: ProductIdMSB "12",
        /// ProductIdLSB "5" and ProductRevision "3" give the series followed by "1205 (R3.0)".
        /// </summary>
        public string GetDeviceInfo()
        {
            string deviceInformation = string.Empty;

            //Packet for reading device information
            byte[] info = new byte[10];
            byte[] response = new byte[65];

            info[0] = 0x00;
            info[1] = 0x0A;

            try
            {
                // Stale input is cleared first so that the bytes read below belong to this
                // request's reply.
                MainForm.serialPort.DiscardInBuffer();
                MainForm.serialPort.Write(info, 0, 7);
                
                // The fixed 500 ms wait gives the controller time to answer. Read then returns
                // whatever has arrived, up to 62 bytes, or throws when the port's read timeout
                // expires.
                System.Threading.Thread.Sleep(500);
                MainForm.serialPort.Read(response, 0, 62);

                // verify communication
                if (response[0] == 0x0F && response[1] == 0x0F)
                {
                    // The text is built only when parsing succeeds, the series equals the literal,
                    // and both product-ID bytes were set. A set byte is any value other than 255,
                    // which GetValue maps to "NA".
                    if (LoadNewDeviceInfo() && deviceInfo.ProductSeries == "AT" && deviceInfo.ProductIdMSB != "NA" && deviceInfo.ProductIdLSB != "NA")
                    {
                        // The MSB is scaled by 100, not 256, so the ID reads as two decimal
                        // halves: MSB 12 and LSB 5 give 1205.
                        string productId = Convert.ToString((Convert.ToInt32(deviceInfo.ProductIdMSB) * 100) + Convert.ToInt32(deviceInfo.ProductIdLSB));
                        deviceInformation = deviceInfo.ProductSeries + productId + " (R" + deviceInfo.ProductRevision + ".0" + ")" ;
                    }
                }
            }
            catch (Exception ex)
            {
                // Any failure, including a read timeout, leaves deviceInformation empty.
                ExceptionLogger.LogWrite(ex);
            }

            return deviceInformation;
        }

        #endregion

        #region To detect controller COM port availability in Device Manager
        /// <summary>
        /// Queries WMI for Plug and Play entities whose Description equals one of two literal
        /// names. It cuts the port name out of the first matching entity's Name into comPort and
        /// returns true. With no match, or on any exception, it returns false and leaves comPort
        /// unchanged.
        /// </summary>
        public bool DetectDeviceAvailability()
        {
            String deviceName = null;
            try
            {
                ManagementScope scope = new ManagementScope("root\\CIMV2");
                // A newly created scope has not connected yet, so this branch runs; the searcher
                // connects when Get is called.
                if (!scope.IsConnected)
                {
                    ObjectQuery oq = new ObjectQuery("SELECT * FROM Win32_PnPEntity WHERE Description = 'PRIRIDORController' or Description = 'GC1200'");
                    ManagementObjectSearcher mos = new ManagementObjectSearcher(scope, oq);

                    foreach (ManagementObject queryObj in mos.Get())
                    {
                        deviceName = queryObj.Properties["Description"].Value.ToString();
                        deviceName = queryObj.Properties["Name"].Value.ToString();
                        // This branch removes 19 leading characters and the last one. The Name
                        // must therefore hold a 19-character prefix before the port name and one
                        // closing character after it.
                        if (deviceName.Contains("PRIRIDORController"))
                        {
                            comPort = queryObj.Properties["Name"].Value.ToString();
                            comPort = comPort.Remove(0, 19);
                            comPort = comPort.Remove(comPort.Length - 1, 1);
                            return true;
                        }
                        if (deviceName.Contains("GC1200"))
                        {
                            comPort = queryObj.Properties["Name"].Value.ToString();
                            // For example, a Name of six characters plus " (COM5)" loses eight
                            // leading characters and the trailing ")", leaving "COM5".
                            comPort = comPort.Remove(0, 8);
                            comPort = comPort.Remove(comPort.Length - 1, 1);
                            return true;
                        }
                    }
                }
            }
            catch (Exception ex)
            {
                ExceptionLogger.LogWrite(ex);
            }
            return false;
        }
        #endregion

        #region Device Detection
        // Register for device Change Notification
        public void RegisterNotification(ref Guid guid, IntPtr ptr)
        {
            // Fills the filter in managed memory and copies it to an unmanaged buffer, because
            // RegisterDeviceNotification takes a pointer. It then registers the window handle ptr
            // and frees the buffer.
            DEV_BROADCAST_DEVICEINTERFACE Data = new DEV_BROADCAST_DEVICEINTERFACE();
            IntPtr Buffer = new IntPtr();

            // dbccSize must equal the marshalled size of the structure so the native side reads
            // the right number of bytes.
            Data.dbccSize = Marshal.SizeOf(Data);
            Data.dbccDeviceType = (int)DEVTYPE.DEVTYPE_DEVICEINTERFACE;
            Data.dbccReserved = 0;
            Data.dbccClassguid = guid;
            Buffer = Marshal.AllocHGlobal(Data.dbccSize);
            Marshal.StructureToPtr(Data, Buffer, true);
            // Flags value 4 is DEVICE_NOTIFY_ALL_INTERFACE_CLASSES, so the window receives
            // interface arrivals and removals for every class, not only the guid passed in. The
            // window must handle WM_DEVICECHANGE to see them.
            RegisterDeviceNotification(ptr, Buffer, 4);
            Marshal.PtrToStructure(Buffer, Data);
            Marshal.FreeHGlobal(Buffer);
        }


        /// <summary>
        /// Opens the port found by DetectDeviceAvailability if it is not already open, then sends
        /// command 0x01. It returns true only if the reply starts with 0x0F 0x0F; a failed open, a
        /// timeout or any other reply returns false.
        /// </summary>
        public bool ConnectAvailableDevice()
        {
            byte[] deviceRequestDatagram = new byte[10];
            byte[] response = new byte[65];
            deviceRequestDatagram[0] = 0x00;
            deviceRequestDatagram[1] = 0x01;

            // Line settings are applied on every call, even when the port is already open. The
            // 4000 ms timeouts bound how long Write and Read can block before they throw into the
            // catch below.
            MainForm.serialPort.BaudRate = 9600;
            MainForm.serialPort.Handshake = System.IO.Ports.Handshake.None;
            MainForm.serialPort.ReadTimeout = 4000;
            MainForm.serialPort.WriteTimeout = 4000;
            if (!MainForm.serialPort.IsOpen)
            {
                // PortName can only change while the port is closed, which is why it is set inside
                // this branch. A port that is already open keeps whatever name it had.
                MainForm.serialPort.PortName = comPort;
                try
                {
                    MainForm.serialPort.Open();
                }
                catch (Exception ex)
                {
                    ExceptionLogger.LogWrite(ex);
                    return false;
                }
            }

            try
            {
                MainForm.serialPort.DiscardInBuffer();
                MainForm.serialPort.Write(deviceRequestDatagram, 0, 7);

                MainForm.serialPort.DiscardOutBuffer();
                // This wait is 80 ms, much shorter than the 500 ms used by the information
                // requests. Read still blocks, up to ReadTimeout, until at least one byte arrives.
                System.Threading.Thread.Sleep(80);
                MainForm.serialPort.Read(response, 0, 62);

                if (response[0] == 0x0F && response[1] == 0x0F)
                {
                    return true;
                }
                else
                {
                    return false;
                }
            }
            catch (Exception ex)
            {
                ExceptionLogger.LogWrite(ex);
                return false;
            }

        }

        #endregion

        /// <summary>
        /// Sends command 0x0A and parses the fixed-offset reply into a fresh deviceInfo. It then
        /// sends command 0x0E into the same buffer for the PLM IDs and the Cfgc block, and finally
        /// zero-pads single-digit versions. It returns true whenever the first reply is valid, even
        /// if the second is not; in that case the later fields keep the model's defaults. A byte of
        /// 255 means unset and becomes "NA" throughout.
        /// </summary>
        public bool LoadNewDeviceInfo()
        {
            try
            {
                byte[] newDeviceRequestDatagram = new byte[9];
                byte[] response = new byte[64];
                int commByte = 0x0F;

                deviceInfo = new DeviceInformationModel();

                newDeviceRequestDatagram[0] = 0x00;
                newDeviceRequestDatagram[1] = 0x0A;
                MainForm.serialPort.DiscardInBuffer();
                MainForm.serialPort.Write(newDeviceRequestDatagram, 0, 7);
                System.Threading.Thread.Sleep(500);
                MainForm.serialPort.Read(response, 0, 62);
                if (response[0] == commByte && response[1] == commByte)
                {
                    // Single-byte fields go through GetValue, which maps 255 to "NA" and keeps
                    // every other value as decimal text.
                    deviceInfo.ProductIdMSB = GetValue(response[2].ToString());
                    deviceInfo.ProductIdLSB = GetValue(response[3].ToString());

                    // Each serial part is a 32-bit word read in host byte order and shown as eight
                    // hex digits. On a little-endian host, bytes 01 00 00 00 at offset 4 give
                    // "00000001".
                    deviceInfo.SerialNumberPartA = BitConverter.ToInt32(response, 4).ToString("X").PadLeft(8, '0');
                    deviceInfo.SerialNumberPartB = BitConverter.ToInt32(response, 8).ToString("X").PadLeft(8, '0');
                    deviceInfo.SerialNumberPartC = BitConverter.ToInt32(response, 12).ToString("X").PadLeft(8, '0');
                    deviceInfo.SerialNumberPartD = BitConverter.ToInt32(response, 16).ToString("X").PadLeft(8, '0');

                    deviceInfo.BootloaderRevision = GetValue(response[20].ToString());
                    deviceInfo.BootloaderVersion = GetValue(response[21].ToString());
                    deviceInfo.FirmwarePartNumber = GetValue(response[22].ToString());
                    deviceInfo.ParameterSet = GetValue(response[23].ToString());
                    deviceInfo.FirmwareRevision = GetValue(response[24].ToString());
                    deviceInfo.FirmwareVersion = GetValue(response[25].ToString());
                    // A checksum is "NA" when both bytes are 255 or both are 0. Otherwise the
                    // 16-bit word is shown in hex, so bytes 0x34 then 0x12 give "1234".
                    deviceInfo.FirmwareChecksum = (response[26].ToString() != "255" || response[27].ToString() != "255") && (response[26].ToString() != "0" || response[27].ToString() != "0") ?
                                                BitConverter.ToInt16(response, 26).ToString("X") : "NA";
                    DateTime updatedDate;
                    // The text is assembled as year-month-day hour:minute:second from the 16-bit
                    // year at offsets 34..35, month 33, day 32, hour 30, minute 29 and second 28;
                    // byte 31 is skipped. The result is "NA" if byte 28 or 34 is 255, or if the
                    // current culture cannot parse the text.
                    deviceInfo.FirmwareUpdatedDate = ((response[28].ToString() != "255" && response[34].ToString() != "255") && 
                        DateTime.TryParse(BitConverter.ToUInt16(response, 34).ToString() + '-' + response[33].ToString() + '-' + response[32].ToString() + ' ' + response[30].ToString() + ':' + response[29].ToString() + ':' + response[28].ToString(),out updatedDate)) ? updatedDate.ToString() : "NA";
                    deviceInfo.CfgzChecksum = (response[36].ToString() != "255" || response[37].ToString() != "255") && (response[36].ToString() != "0" || response[37].ToString() != "0") ?
                                              BitConverter.ToInt16(response, 36).ToString("X") : "NA";
                    deviceInfo.LanguageWritingStatus = GetValue(response[38].ToString());
                    deviceInfo.IconAndStringsWritingStatus = GetValue(response[39].ToString());

                    // The series comes from the two ASCII bytes at offsets 40 and 41, so 0x41 and
                    // 0x42 give "AB". Both bytes at 255 means unset. A 48 (the character "0") in
                    // either byte forces the fixed two-letter literal instead.
                    if ((response[40].ToString() != "255" || response[41].ToString() != "255"))
                    {
                        if (response[40].ToString() == "48" || response[41].ToString() == "48" )
                        {
                            deviceInfo.ProductSeries = "GC";
                        }
                        else
                        {
                            deviceInfo.ProductSeries = Convert.ToChar(response[40]).ToString() + Convert.ToChar(response[41]).ToString();
                        }
                    }
                    else
                    {
                        deviceInfo.ProductSeries = "NA";
                    }
                    deviceInfo.ParameterSetRevision = GetValue(response[42].ToString());
                    deviceInfo.ProductRevision = GetValue(response[43].ToString());
                    // Only byte 44 is checked for unset, and the number shown is the 16-bit word
                    // at offsets 44..45.
                    deviceInfo.PcbpId = GetValue(response[44].ToString()) != "NA" ? BitConverter.ToUInt16(response, 44).ToString() : "NA";
                    // The revision comes from byte 48; the bytes between it and the 16-bit PcbpId
                    // are not read.
                    deviceInfo.PcbpIdRevision = GetValue(response[48].ToString());
                    // Uses the same layout as the firmware date, shifted: second 49, minute 50,
                    // hour 51, day 53, month 54, year at 55..56, with byte 52 skipped.
                    deviceInfo.CfgzUpdatedDate = ((response[49].ToString() != "255" && response[56].ToString() != "255") && 
                        DateTime.TryParse(BitConverter.ToUInt16(response, 55).ToString() + '-' + response[54].ToString() + '-' + response[53].ToString() + ' ' + response[51].ToString() + ':' + response[50].ToString() + ':' + response[49].ToString(), out updatedDate)) ? updatedDate.ToString() : "NA";

                    deviceInfo.ProductVersion = (response[49].ToString() != "255" && response[49].ToString() != "0") ? response[49].ToString() : "0";
                    // ProductVersion ends up taken from byte 57, where both 255 and 0 give "0". It
                    // is therefore never "NA", and the padding below turns "0" into "00".
                    deviceInfo.ProductVersion = (response[57].ToString() != "255" && response[57].ToString() != "0") ? response[57].ToString() : "0";

                    // The second request reuses the same buffer, so any bytes this reply does not
                    // cover keep their values from the first reply.
                    newDeviceRequestDatagram[0] = 0x00;
                    newDeviceRequestDatagram[1] = 0x0E;
                    MainForm.serialPort.DiscardInBuffer();
                    MainForm.serialPort.Write(newDeviceRequestDatagram, 0, 7);
                    System.Threading.Thread.Sleep(500);
                    MainForm.serialPort.Read(response, 0, 62);
                    // The PLM IDs and Cfgc fields are set only when this reply is valid; otherwise
                    // they keep the new model's defaults.
                    if (response[0] == commByte && response[1] == commByte)
                    {
                        // Each PLM ID tests only its low byte for 255 but shows the full 16-bit
                        // word.
                        deviceInfo.FirmwarePLMId = GetValue(response[2].ToString()) != "NA" ? BitConverter.ToUInt16(response, 2).ToString() : "NA";
                        deviceInfo.BootloaderPLMId = GetValue(response[6].ToString()) != "NA" ? BitConverter.ToUInt16(response, 6).ToString() : "NA";
                        deviceInfo.CfgcChecksum = (response[10].ToString() != "255" || response[11].ToString() != "255") && (response[10].ToString() != "0" || response[11].ToString() != "0") ? BitConverter.ToInt16(response, 10).ToString("X") : "NA";
                        deviceInfo.CfgcUpdatedDate = ((response[12].ToString() != "255" && response[18].ToString() != "255") &&
                            DateTime.TryParse(BitConverter.ToUInt16(response, 18).ToString() + '-' + response[17].ToString() + '-' + response[16].ToString() + ' ' + response[14].ToString() + ':' + response[13].ToString() + ':' + response[12].ToString(), out updatedDate)) ? updatedDate.ToString() : "NA";
                    }

                    // Values below 10 get one leading zero, so "7" becomes "07". "NA" is skipped
                    // because Convert.ToInt16 would throw on it.
                    if (deviceInfo.ProductVersion != "NA" && Convert.ToInt16(deviceInfo.ProductVersion) < 10)
                    {
                        deviceInfo.ProductVersion = "0" + deviceInfo.ProductVersion;
                    }
                    if (deviceInfo.FirmwareVersion != "NA" && Convert.ToInt16(deviceInfo.FirmwareVersion) < 10)
                    {
                        deviceInfo.FirmwareVersion = "0" + deviceInfo.FirmwareVersion;
                    }
                    if (deviceInfo.BootloaderVersion != "NA" && Convert.ToInt16(deviceInfo.BootloaderVersion) < 10)
                    {
                        deviceInfo.BootloaderVersion = "0" + deviceInfo.BootloaderVersion;
                    }
                    return true;
                }
                return false;
            }
            catch (Exception ex)
            {
                ExceptionLogger.LogWrite(ex);
                return false;
            }

        }       

        /// <summary>
        /// Maps the decimal text of a response byte: "255" marks an unset byte and becomes "NA",
        /// and any other text, "0" included, comes back unchanged.
        /// </summary>
        public string GetValue(string value)
        {
            if (value == "255")
            {
                return "NA";
            }
            else if (value == "0")
            {
                return "0";
            }
            return value;
        }
    }
}
