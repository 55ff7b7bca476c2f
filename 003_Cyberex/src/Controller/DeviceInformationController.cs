/*
 * Reads identification data from the device over the shared serial port and turns it into a
 * two-column table for the information view. The constructor runs LoadNewDeviceInfo, which sends
 * two requests one after the other. It parses each reply from fixed byte offsets into a
 * DeviceInformationModel, where bytes of 255 generally become "NA" through GetValue or inline
 * checks. DisplayDeviceInfo then builds dtDeviceInfo from that model, and the table reaches the
 * view only when both steps succeed. Any exception is logged and reported as false.
 */
using System;
using Cyberex.View;
using Cyberex.Classes;
using System.Data;
using Cyberex.Model;
using Cyberex.Modbus;
using System.IO.Ports;
using System.Windows.Forms;
using System.Threading;
using Cyberex.UI;

namespace Cyberex.Controller
{
    public class DeviceInformationController//Information Tab
    {
        IDeviceInfoView view;
        public DeviceInformationModel deviceInfo;
        public DataTable dtDeviceInfo;

        public DeviceInformationController(IDeviceInfoView view)
        {
            this.view = view;
            Initialize();
            LoadNewDeviceInfo();
        }

        public void Initialize()
        {

        }

        public bool LoadNewDeviceInfo()
        {
            try
            {
                // Request frame: only bytes 0 and 1 are set, the rest stay zero, and just the
                // first seven bytes are written.
                byte[] DataOut = new byte[9];
                // Both exchanges share this reply buffer, so the first reply must be fully parsed
                // before the second request overwrites it.
                byte[] DataIn = new byte[64];
                // A reply is accepted only when its first two bytes both equal this value.
                int commByte = 0x0F;
                String ltUniqueId = "";
                deviceInfo = new DeviceInformationModel();

                // The reply to request 10 carries the product, serial, checksum, date and series
                // fields parsed below.
                DataOut[0] = 0;
                DataOut[1] = 10;

                // Stale input is dropped so the read sees only this reply; the 500 ms sleep gives
                // the device time to answer, and Read takes whatever is buffered, up to 62 bytes.
                MainForm.serialPort.DiscardInBuffer();
                MainForm.serialPort.Write(DataOut, 0, 7);
                Thread.Sleep(500);
                MainForm.serialPort.Read(DataIn, 0, 62);

                // On a header mismatch the method returns false and the view is left unchanged.
                if (DataIn[0] == commByte && DataIn[1] == commByte)
                {
                    deviceInfo.ProductIdMSB = GetValue(DataIn[2].ToString());
                    deviceInfo.ProductIdLSB = GetValue(DataIn[3].ToString());
                    // Four 32-bit words at offsets 4, 8, 12 and 16, read in machine byte order and
                    // shown as hex without leading zeros; on a little-endian machine, bytes 01 00
                    // 00 00 give "1".
                    deviceInfo.SerialNumberPartA = BitConverter.ToInt32(DataIn, 4).ToString("X");
                    deviceInfo.SerialNumberPartB = BitConverter.ToInt32(DataIn, 8).ToString("X");
                    deviceInfo.SerialNumberPartC = BitConverter.ToInt32(DataIn, 12).ToString("X");
                    deviceInfo.SerialNumberPartD = BitConverter.ToInt32(DataIn, 16).ToString("X");

                    deviceInfo.BootloaderRevision = GetValue(DataIn[20].ToString());
                    deviceInfo.BootloaderVersion = GetValue(DataIn[21].ToString());
                    deviceInfo.FirmwarePartNumber = GetValue(DataIn[22].ToString());
                    deviceInfo.ParameterSet = GetValue(DataIn[23].ToString());
                    deviceInfo.FirmwareRevision = GetValue(DataIn[24].ToString());
                    deviceInfo.FirmwareVersion = GetValue(DataIn[25].ToString());
                    // Two-byte checksum at 26, but only its low byte is tested: 255 or 0 there
                    // yields "NA", otherwise hex.
                    deviceInfo.FirmwareChecksum = DataIn[26].ToString() != "255" && DataIn[26].ToString() != "0" ? BitConverter.ToInt16(DataIn, 26).ToString("X") : "NA";

                    DateTime dtFirmwareLastUpdatedTime;
                    
                    // Layout: seconds 28, minutes 29, hours 30, day 32, month 33, 16-bit year at
                    // 34; the parts become "year-month-day h:m:s" text for TryParse, and any
                    // invalid combination ends as "NA".
                    if (DataIn[28].ToString() != "255" && DataIn[34].ToString() != "255")
                    {
                        if (DateTime.TryParse(BitConverter.ToUInt16(DataIn, 34).ToString() + "-" + DataIn[33].ToString() + "-" + DataIn[32].ToString() + " " + DataIn[30].ToString() + ":" + DataIn[29].ToString() + ":" + DataIn[28].ToString(), out dtFirmwareLastUpdatedTime))
                        {
                            deviceInfo.FirmwareUpdatedDate = dtFirmwareLastUpdatedTime.ToString();
                        }
                        else
                        {
                            deviceInfo.FirmwareUpdatedDate = "NA";
                        }
                    }
                    else
                    {
                        deviceInfo.FirmwareUpdatedDate = "NA";
                    }
                    // Same rule as the firmware checksum, applied to offset 36.
                    deviceInfo.CfgzChecksum = DataIn[36].ToString() != "255" && DataIn[36].ToString() != "0"? BitConverter.ToInt16(DataIn, 36).ToString("X") : "NA";
                    deviceInfo.LanguageWritingStatus = GetValue(DataIn[38].ToString());
                    deviceInfo.IconAndStringsWritingStatus = GetValue(DataIn[39].ToString());
                    // "NA" only when both series bytes are 255; if either is 48 the series is
                    // fixed to "GC"; otherwise each byte becomes one character.
                    if (DataIn[40].ToString() != "255" || DataIn[41].ToString() != "255")
                        {
                            if (DataIn[40].ToString() == "48" || DataIn[41].ToString() == "48")
                            {
                                deviceInfo.ProductSeries = "GC";
                            }
                            else
                            {
                                deviceInfo.ProductSeries = Convert.ToChar(DataIn[40]).ToString() + Convert.ToChar(DataIn[41]).ToString();
                            }
                        }
                        else
                        {
                            deviceInfo.ProductSeries = "NA";

                        }
                    deviceInfo.ParameterSetRevision = GetValue(DataIn[42].ToString());
                    deviceInfo.ProductRevision = GetValue(DataIn[43].ToString());
                    deviceInfo.PcbpId = GetValue(DataIn[44].ToString());
                    deviceInfo.PcbpIdRevision = GetValue(DataIn[48].ToString());
                    DateTime dtCfgzLastUpdatedTime;
                    // Same date layout shifted: seconds 49, minutes 50, hours 51, day 53, month
                    // 54, year at 55.
                    if (DataIn[49].ToString() != "255" && DataIn[56].ToString() != "255")
                    {
                            if (DateTime.TryParse(BitConverter.ToUInt16(DataIn, 55).ToString() + "-" + DataIn[54].ToString() + "-" + DataIn[53].ToString() + " " + DataIn[51].ToString() + ":" + DataIn[50].ToString() + ":" + DataIn[49].ToString(), out dtCfgzLastUpdatedTime))
                            {
                                deviceInfo.CfgzUpdatedDate = dtCfgzLastUpdatedTime.ToString();
                            }
                            else
                            {
                                deviceInfo.CfgzUpdatedDate = "NA";
                            }
                    }
                    else
                    {
                        deviceInfo.CfgzUpdatedDate = "NA";
                    }

                    // Both 255 and 0 give "0", so this field never becomes "NA".
                    deviceInfo.ProductVersion = DataIn[57].ToString() != "255" && DataIn[57].ToString() != "0" ? DataIn[57].ToString() : "0";
                    // The second request, 14, reuses both buffers and the same discard, write,
                    // wait and read sequence.
                    DataOut[0] = 0;
                    DataOut[1] = 14;
                    // A failure here returns false even though the first reply is already parsed,
                    // and no table is shown.
                    try
                    {
                        MainForm.serialPort.DiscardInBuffer();
                        MainForm.serialPort.Write(DataOut, 0, 7);
                        Thread.Sleep(500);
                        MainForm.serialPort.Read(DataIn, 0, 62);
                        // On a header mismatch the fields below keep the model's defaults, but the
                        // table is still built and shown.
                        if (DataIn[0] == commByte && DataIn[1] == commByte)
                        {
                            deviceInfo.FirmwarePLMId = GetValue(DataIn[2].ToString());
                            deviceInfo.BootloaderPLMId = GetValue(DataIn[6].ToString());
                            // Unlike the other checksums, a low byte of 0 is not treated as "NA"
                            // here.
                            deviceInfo.CfgcChecksum = DataIn[10].ToString() != "255" ? BitConverter.ToInt16(DataIn, 10).ToString("X") : "NA";
                            // Twenty bytes (20 to 39) each become one character, with no filtering
                            // of 0 or 255 bytes.
                            for (int i = 20; i <= 39; i++)
                            {
                                ltUniqueId = ltUniqueId + Convert.ToChar(DataIn[i]);
                            }
                            deviceInfo.LtUniqueId = ltUniqueId;

                            DateTime dtCfgcLastUpdatedTime;

                            // Same date layout at offsets 12 to 19.
                            if (DataIn[12].ToString() != "255" && DataIn[18].ToString() != "255")
                            {
                                 if (DateTime.TryParse(BitConverter.ToUInt16(DataIn, 18).ToString() + "-" + DataIn[17].ToString() + "-" + DataIn[16].ToString() + " " + DataIn[14].ToString() + ":" + DataIn[13].ToString() + ":" + DataIn[12].ToString(), out dtCfgcLastUpdatedTime))
                                        {
                                    deviceInfo.CfgcUpdatedDate = dtCfgcLastUpdatedTime.ToString();
                                }
                                else
                                {
                                    deviceInfo.CfgcUpdatedDate = "NA";
                                }
                            }
                            else
                            {
                                deviceInfo.CfgcUpdatedDate = "NA";
                            }
                        }

                    }
                    catch (Exception ex)
                    {
                        ExceptionLogger.LogWrite(ex);
                        return false;
                    }
                    // dtDeviceInfo is only valid after DisplayDeviceInfo succeeds, so the view
                    // gets it only then.
                    if (DisplayDeviceInfo())
                    {
                        view.GetDeviceInfo(dtDeviceInfo);
                        return true;
                    }
                    return false;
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


        /// <summary>
        /// Rebuilds the table from scratch on each call from the current deviceInfo; if the model
        /// is missing, the exception is caught and false returned.
        /// </summary>
        public bool DisplayDeviceInfo()
        {
            try
            {
                dtDeviceInfo = new DataTable();
                dtDeviceInfo.Columns.Add("Description");
                dtDeviceInfo.Columns.Add("Value");
                string ProductID;
                // The Convert.ToInt32 calls are safe only because GetValue leaves digits or "NA",
                // and "NA" is excluded here.
                if (deviceInfo.ProductIdMSB != "NA" && deviceInfo.ProductIdLSB != "NA")
                {
                    // MSB*100 + LSB, for example 5 and 0 give 500.
                    ProductID = Convert.ToString((Convert.ToInt32(deviceInfo.ProductIdMSB) * 100) + Convert.ToInt32(deviceInfo.ProductIdLSB));
                }
                else
                {
                    ProductID = "NA";
                }

                // Series, id, revision and version combine, e.g. "GC", 500, 2 and 0 give "GC500
                // (R2.0)".
                dtDeviceInfo.Rows.Add("Product Id", ProductID != "NA" ? deviceInfo.ProductSeries + ProductID + " (R" + deviceInfo.ProductRevision + "." + deviceInfo.ProductVersion + ")": "NA");

                // Shown most significant part first, D through A.
                dtDeviceInfo.Rows.Add("Serial No.", deviceInfo.SerialNumberPartD + "-" + deviceInfo.SerialNumberPartC + "-" +
                    deviceInfo.SerialNumberPartB + "-" + deviceInfo.SerialNumberPartA);
                // Both PLM rows depend on the revision, not on the PLM id itself, and a missing
                // version shows as 0.
                dtDeviceInfo.Rows.Add("Bootloader PLM id", deviceInfo.BootloaderRevision != "NA" ? "SM" + deviceInfo.BootloaderPLMId + " (R" + deviceInfo.BootloaderRevision + "." + (deviceInfo.BootloaderVersion != "NA" ? deviceInfo.BootloaderVersion : "0") + ")" : "Bootloader Id Not Found");
                dtDeviceInfo.Rows.Add("Firmware PLM id", deviceInfo.FirmwareRevision != "NA" ? "SM" + deviceInfo.FirmwarePLMId + " (R" + deviceInfo.FirmwareRevision + "." + (deviceInfo.FirmwareVersion != "NA" ? deviceInfo.FirmwareVersion : "0") + ")" : "No Firmware Found");
                dtDeviceInfo.Rows.Add("Firmware Checksum(Hex)", deviceInfo.FirmwareChecksum);
                dtDeviceInfo.Rows.Add("Firmware Updated Date", deviceInfo.FirmwareUpdatedDate);
                dtDeviceInfo.Rows.Add("Parameter Checksum(Hex)", deviceInfo.CfgzChecksum);
                dtDeviceInfo.Rows.Add("Parameter Updated Date", deviceInfo.CfgzUpdatedDate);
                dtDeviceInfo.Rows.Add("Product Info Checksum(Hex)", deviceInfo.CfgcChecksum);
                dtDeviceInfo.Rows.Add("Product Info Updated Date", deviceInfo.CfgcUpdatedDate);
                dtDeviceInfo.Rows.Add("Icons & String Package Flash status", deviceInfo.IconAndStringsWritingStatus == "6"? "Icons And Strings Flashed" : "No Icons And Strings Flashed");
                dtDeviceInfo.Rows.Add("Language Package Flash status ", deviceInfo.LanguageWritingStatus == "4" || deviceInfo.LanguageWritingStatus == "2" ? "Languages Flashed" : "No Languages Flashed");
                dtDeviceInfo.Rows.Add("LT Unique Id", deviceInfo.LtUniqueId);
                return true;
            }
            catch (Exception ex)
            {
                ExceptionLogger.LogWrite(ex);
                return false;
            }
        }

        /// <summary>
        /// Returns "NA" for "255"; every other text, including "0", is returned unchanged.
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
            else
            {
                return value;
            }
        }
    }
}
