/*
 * Carries a device's identity and version details as thirty independent string properties: the
 * product id halves, a four-part serial number, bootloader, firmware, parameter set, product,
 * Pcbp, Cfgz and Cfgc details, a display name and LtUniqueId. Each property is a plain get/set
 * over its own private field with no parsing, validation or derived values, so text a caller
 * stores is returned unchanged. Every instance holds its own values, and any property never set
 * reads as null.
 */
namespace ATS.Model
{
    public class DeviceInformationModel
    {
        /// <summary>
        /// All fields start as null and nothing in the class supplies defaults, so readers must
        /// cope with null for any detail not yet filled in.
        /// </summary>
        private string _productIdMSB;
        private string _productIdLSB;
        private string _serialNumberPartA;
        private string _serialNumberPartB;
        private string _serialNumberPartC;
        private string _serialNumberPartD;
        private string _bootloaderPLMId;
        private string _bootloaderRevision;
        private string _bootloaderVersion;
        private string _firmwarePLMId;
        private string _firmwarePartNumber;
        private string _firmwareRevision;
        private string _firmwareVersion;
        private string _firmwareChecksum;
        private string _firmwareUpdatedDate;
        private string _parameterSet;
        private string _parameterSetRevision;
        private string _languageWritingStatus;
        private string _iconAndStringsWritingStatus;
        private string _productSeries;
        private string _productRevision;
        private string _productVersion;
        private string _pcbpId;
        private string _pcbpIdRevision;
        private string _cfgzChecksum;
        private string _cfgzUpdatedDate;
        private string _cfgcChecksum;
        private string _cfgcUpdatedDate;
        private string _displayName;
        private string _ltUniqueId;


        /// <summary>
        /// The two product id parts are stored separately; nothing here combines them, so any
        /// joining or ordering is left to the caller.
        /// </summary>
        public string ProductIdMSB
        {
            get { return _productIdMSB; }
            set { _productIdMSB = value; }
        }

        public string ProductIdLSB
        {
            get { return _productIdLSB; }
            set { _productIdLSB = value; }
        }

       
        /// <summary>
        /// The serial number is kept as four separate strings, A to D, with no check that all four
        /// are set together.
        /// </summary>
        public string SerialNumberPartA
        {
            get { return _serialNumberPartA; }
            set { _serialNumberPartA = value; }
        }
        public string SerialNumberPartB
        {
            get { return _serialNumberPartB; }
            set { _serialNumberPartB = value; }
        }
        public string SerialNumberPartC
        {
            get { return _serialNumberPartC; }
            set { _serialNumberPartC = value; }
        }
        public string SerialNumberPartD
        {
            get { return _serialNumberPartD; }
            set { _serialNumberPartD = value; }
        }


       
        /// <summary>
        /// The bootloader id, revision and version are unrelated strings, and no format is imposed
        /// on any of them.
        /// </summary>
        public string BootloaderPLMId
        {
            get { return _bootloaderPLMId; }
            set { _bootloaderPLMId = value; }
        }

        public string BootloaderRevision
        {
            get { return _bootloaderRevision; }
            set { _bootloaderRevision = value; }
        }

        public string BootloaderVersion
        {
            get { return _bootloaderVersion; }
            set { _bootloaderVersion = value; }
        }


       
        /// <summary>
        /// The firmware id, part number, revision and version are likewise free text.
        /// </summary>
        public string FirmwarePLMId
        {
            get { return _firmwarePLMId; }
            set { _firmwarePLMId = value; }
        }
        public string FirmwarePartNumber
        {
            get { return _firmwarePartNumber; }
            set { _firmwarePartNumber = value; }
        }
        public string FirmwareRevision
        {
            get { return _firmwareRevision; }
            set { _firmwareRevision = value; }
        }
        public string FirmwareVersion
        {
            get { return _firmwareVersion; }
            set { _firmwareVersion = value; }
        }
        /// <summary>
        /// Checksums are kept as text, so comparing them is a string comparison where letter case
        /// and leading zeros matter.
        /// </summary>
        public string FirmwareChecksum
        {
            get { return _firmwareChecksum; }
            set { _firmwareChecksum = value; }
        }
        /// <summary>
        /// Dates are stored as strings rather than DateTime, so their format is whatever the writer
        /// supplied, and no date validation happens here.
        /// </summary>
        public string FirmwareUpdatedDate
        {
            get { return _firmwareUpdatedDate; }
            set { _firmwareUpdatedDate = value; }
        }


        
        public string ParameterSet
        {
            get { return _parameterSet; }
            set { _parameterSet = value; }
        }

        public string ParameterSetRevision
        {
            get { return _parameterSetRevision; }
            set { _parameterSetRevision = value; }
        }

        /// <summary>
        /// The writing statuses are held as text as well; nothing restricts them to a fixed set of
        /// values.
        /// </summary>
        public string LanguageWritingStatus
        {
            get { return _languageWritingStatus; }
            set { _languageWritingStatus = value; }
        }

        public string IconAndStringsWritingStatus
        {
            get { return _iconAndStringsWritingStatus; }
            set { _iconAndStringsWritingStatus = value; }
        }


        
        public string ProductSeries
        {
            get { return _productSeries; }
            set { _productSeries = value; }
        }
        public string ProductRevision
        {
            get { return _productRevision; }
            set { _productRevision = value; }
        }
        public string ProductVersion
        {
            get { return _productVersion; }
            set { _productVersion = value; }
        }
        /// <summary>
        /// PcbpId and its revision are separate strings, as are the product series, revision and
        /// version above.
        /// </summary>
        public string PcbpId
        {
            get { return _pcbpId; }
            set { _pcbpId = value; }
        }
        public string PcbpIdRevision
        {
            get { return _pcbpIdRevision; }
            set { _pcbpIdRevision = value; }
        }


        
        /// <summary>
        /// Cfgz and Cfgc each have a checksum and an updated date, both as text, with the same
        /// comparison and format caveats as the firmware ones.
        /// </summary>
        public string CfgzChecksum
        {
            get { return _cfgzChecksum; }
            set { _cfgzChecksum = value; }
        }

        public string CfgzUpdatedDate
        {
            get { return _cfgzUpdatedDate; }
            set { _cfgzUpdatedDate = value; }
        }

        public string CfgcChecksum
        {
            get { return _cfgcChecksum; }
            set { _cfgcChecksum = value; }
        }

        public string CfgcUpdatedDate
        {
            get { return _cfgcUpdatedDate; }
            set { _cfgcUpdatedDate = value; }
        }


        public string DisplayName
        {
            get { return _displayName; }
            set { _displayName = value; }
        }

        /// <summary>
        /// LtUniqueId is a plain string like the rest, and uniqueness is not checked here.
        /// </summary>
        public string LtUniqueId
        {
            get { return _ltUniqueId; }
            set { _ltUniqueId = value; }
        }

    }
}
