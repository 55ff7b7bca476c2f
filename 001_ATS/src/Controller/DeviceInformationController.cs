/*
 * Builds a two-column Description/Value table from the fields of DeviceDetection.deviceInfo and
 * hands it to the view once, during construction. DisplayDeviceInfo fills the dtDeviceInfo field,
 * and the constructor passes that field to view.GetDeviceInfo only when the method returns true.
 * If any step throws, the error is logged and the view receives nothing. Fields holding "NA" are
 * shown as fallback text instead of a composed value.
 */
using ATS.Classes;
using ATS.View;
using System;
using System.Data;

namespace ATS.Controller
{
    /// <summary>
    /// This class is used to display all the device information
    /// </summary>
    public class DeviceInformationController
    {
        IDeviceInfoView view;
        /// <summary>
        /// Written by DisplayDeviceInfo, which replaces it with a new table on each call, and read
        /// by the constructor afterwards.
        /// </summary>
        private DataTable dtDeviceInfo;
        /// <summary>
        /// Constructor
        /// </summary>
        public DeviceInformationController(IDeviceInfoView view)
        {
            this.view = view;
            // If building the table throws, the view gets no table at all rather than a partial
            // one.
            if (DisplayDeviceInfo())
            {
                view.GetDeviceInfo(dtDeviceInfo);
            }
        }

        /// <summary>
        /// This method displays all the device information to device info screen
        /// </summary>
        /// <returns>True if no errors</returns>
        public bool DisplayDeviceInfo()
        {
            try
            {
                dtDeviceInfo = new DataTable();
                dtDeviceInfo.Columns.Add("Description");
                dtDeviceInfo.Columns.Add("Value");
                string productId = "";
                if (DeviceDetection.deviceInfo.ProductIdMSB != "NA" && DeviceDetection.deviceInfo.ProductIdLSB != "NA")
                {
                    // Combines the two parts as MSB*100+LSB, so "12" and "5" give 1205, and "12"
                    // and "34" give 1234. Convert.ToInt32 throws on any non-numeric text other
                    // than "NA"; the catch below logs it and returns false.
                    productId = (Convert.ToInt32(DeviceDetection.deviceInfo.ProductIdMSB) * 100 + Convert.ToInt32(DeviceDetection.deviceInfo.ProductIdLSB)).ToString();
                }
                else
                {
                    productId = "NA";
                }
                dtDeviceInfo.Rows.Add(new object[] { "Product Id",productId!="NA"?(DeviceDetection.deviceInfo.ProductSeries + productId + " (R" + DeviceDetection.deviceInfo.ProductRevision + "." + DeviceDetection.deviceInfo.ProductVersion + ")") : "NA" });
                // The serial parts are joined in the order D, C, B, A, with no check for "NA".
                dtDeviceInfo.Rows.Add(new object[] { "Serial No.",DeviceDetection.deviceInfo.SerialNumberPartD + "-" + DeviceDetection.deviceInfo.SerialNumberPartC + "-" + DeviceDetection.deviceInfo.SerialNumberPartB + "-" + DeviceDetection.deviceInfo.SerialNumberPartA});
                // When only the version is "NA", "0" takes its place, so revision 3 shows
                // "(R3.0)". An "NA" revision replaces the whole value with the not-found text.
                dtDeviceInfo.Rows.Add(new object[] { "Bootloader PLM id",DeviceDetection.deviceInfo.BootloaderRevision!="NA" ?("SM" + DeviceDetection.deviceInfo.BootloaderPLMId + " (R" + DeviceDetection.deviceInfo.BootloaderRevision + "." + (DeviceDetection.deviceInfo.BootloaderVersion != "NA" ? DeviceDetection.deviceInfo.BootloaderVersion : "0") + ")") : "Bootloader Id Not Found" });
                dtDeviceInfo.Rows.Add(new object[] {"Firmware PLM id",DeviceDetection.deviceInfo.FirmwareRevision!="NA"? ("SM" + DeviceDetection.deviceInfo.FirmwarePLMId + " (R" + DeviceDetection.deviceInfo.FirmwareRevision + "." + (DeviceDetection.deviceInfo.FirmwareVersion != "NA" ? DeviceDetection.deviceInfo.FirmwareVersion : "0") + ")"):"No Firmware Found" });
                dtDeviceInfo.Rows.Add(new object[] {"Firmware Checksum(Hex)",DeviceDetection.deviceInfo.FirmwareChecksum });
                dtDeviceInfo.Rows.Add(new object[] {"Firmware Updated Date",DeviceDetection.deviceInfo.FirmwareUpdatedDate});
                dtDeviceInfo.Rows.Add(new object[] {"Parameter Checksum(Hex)",DeviceDetection.deviceInfo.CfgzChecksum});
                dtDeviceInfo.Rows.Add(new object[] {"Parameter Updated Date",DeviceDetection.deviceInfo.CfgzUpdatedDate});
                dtDeviceInfo.Rows.Add(new object[] {"Product Info Checksum(Hex)",DeviceDetection.deviceInfo.CfgcChecksum});
                dtDeviceInfo.Rows.Add(new object[] {"Product Info Updated Date",DeviceDetection.deviceInfo.CfgcUpdatedDate});
                // Only the exact string "6" counts as flashed here. The language row below accepts
                // either "4" or "2".
                dtDeviceInfo.Rows.Add(new object[] {"Icons & String Package Flash status",DeviceDetection.deviceInfo.IconAndStringsWritingStatus=="6"?"Icons And Strings Flashed" :"No Icons And Strings Flashed"});
                dtDeviceInfo.Rows.Add(new object[] {"Language Package Flash status ",(DeviceDetection.deviceInfo.LanguageWritingStatus=="4" || DeviceDetection.deviceInfo.LanguageWritingStatus == "2") ? "Languages Flashed" : "No Languages Flashed"});
                // Reached only after all twelve rows have been added.
                return true;
            }
            catch (Exception ex)
            {
                ExceptionLogger.LogWrite(ex);
                return false;
            }
        }
    }
}
