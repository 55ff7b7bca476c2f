/*
 * Keeps a single set of device details in static fields behind static string properties. Every
 * part of the process therefore reads and writes the same values, and creating an instance adds no
 * state of its own. Each property is a direct get/set with no conversion or checks, and unset
 * values read as null until assigned.
 */
namespace ATS.Model
{
    public class DeviceInformationModel_old
    {
        /// <summary>
        /// Static storage lives for the life of the application domain, so a value written by one
        /// caller stays visible to all later readers until something overwrites it.
        /// </summary>
        private static string productId;
        private static string displayName;
        private static string productRevision;
        private static string productVersion;
        private static string parameterSet;
        private static string parameterSetRevision;
        private static string bootloaderRevision;
        private static string sfwbPartNumber;
        private static string firmwareRevision;
        private static string firmwareVersion;
        private static string firmwareUpdatedDate;
        private static string iconAndStringsFlashStatus;
        private static string firmwareChecksum;
        private static string parameterChecksum;
        private static string pcbpId;
        private static string engineSerialNumber;

        /// <summary>
        /// ProductId is a single string rather than split parts, and its text is stored exactly as
        /// given.
        /// </summary>
        public static string ProductId
        {
            get { return productId; }
            set { productId = value; }
        }

        public static string DisplayName
        {
            get { return displayName; }
            set { displayName = value; }
        }

        public static string ProductRevision
        {
            get { return productRevision; }
            set { productRevision = value; }
        }

        public static string ProductVersion
        {
            get { return productVersion; }
            set { productVersion = value; }
        }

        public static string ParameterSet
        {
            get { return parameterSet; }
            set { parameterSet = value; }
        }

        public static string ParameterSetRevision
        {
            get { return parameterSetRevision; }
            set { parameterSetRevision = value; }
        }

        public static string BootloaderRevision
        {
            get { return bootloaderRevision; }
            set { bootloaderRevision = value; }
        }

        public static string SFWBPartNumber
        {
            get { return sfwbPartNumber; }
            set { sfwbPartNumber = value; }
        }

        public static string FirmwareRevision
        {
            get { return firmwareRevision; }
            set { firmwareRevision = value; }
        }

        public static string FirmwareVersion
        {
            get { return firmwareVersion; }
            set { firmwareVersion = value; }
        }

        /// <summary>
        /// The updated date is a string, not a DateTime, so no parsing or format check happens
        /// here.
        /// </summary>
        public static string FirmwareUpdatedDate
        {
            get { return firmwareUpdatedDate; }
            set { firmwareUpdatedDate = value; }
        }

        public static string IconAndStringsFlashStatus
        {
            get { return iconAndStringsFlashStatus; }
            set { iconAndStringsFlashStatus = value; }
        }

        /// <summary>
        /// FirmwareChecksum and ParameterChecksum are text, so matching them against other values
        /// is a string comparison that is sensitive to case and leading zeros.
        /// </summary>
        public static string FirmwareChecksum
        {
            get { return firmwareChecksum; }
            set { firmwareChecksum = value; }
        }

        public static string ParameterChecksum
        {
            get { return parameterChecksum; }
            set { parameterChecksum = value; }
        }

        public static string PCBPId
        {
            get { return pcbpId; }
            set { pcbpId = value; }
        }

        public static string EngineSerialNumber
        {
            get { return engineSerialNumber; }
            set { engineSerialNumber = value; }
        }

    }
}
