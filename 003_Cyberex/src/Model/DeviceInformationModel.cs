/*
 * Holds a flat set of device identity and version values as plain strings, each behind a property
 * that reads and writes its own backing field with no checks or conversions. Unlike the other
 * model classes in this namespace, nothing here is wrapped in a PropertyModel, so no category,
 * display name or display text is attached to any value. Every field starts as null and stays null
 * until a caller assigns it. Empty strings, nulls and duplicates are stored exactly as given.
 * Values that look numeric, such as checksums, revisions and dates, are kept as text, so any
 * parsing or formatting belongs to the caller.
 */
namespace Cyberex.Model
{
    public class DeviceInformationModel
    {
        /// <summary>
        /// The product id is kept as two separate strings; nothing in this class joins them or
        /// checks that both are set.
        /// </summary>
        private string _productIdMSB;
        private string _productIdLSB;
        /// <summary>
        /// The serial number is held in four independent parts, A to D. There is no combined serial
        /// property, so a caller that needs the whole number must put the parts together itself, in
        /// the order it expects.
        /// </summary>
        private string _serialNumberPartA;
        private string _serialNumberPartB;
        private string _serialNumberPartC;
        private string _serialNumberPartD;
        /// <summary>
        /// Bootloader and firmware each carry their own id, revision and version strings; the class
        /// does not compare or order them.
        /// </summary>
        private string _bootloaderPLMId;
        private string _bootloaderRevision;
        private string _bootloaderVersion;
        private string _firmwarePLMId;
        private string _firmwarePartNumber;
        private string _firmwareRevision;
        private string _firmwareVersion;
        /// <summary>
        /// Checksum and updated-date values are stored as raw strings with no format enforced. A
        /// value that is not a valid date or checksum is accepted and returned unchanged.
        /// </summary>
        private string _firmwareChecksum;
        private string _firmwareUpdatedDate;
        private string _parameterSet;
        private string _parameterSetRevision;
        /// <summary>
        /// The two writing-status fields are free text as well; no set of allowed status values is
        /// enforced here.
        /// </summary>
        private string _languageWritingStatus;
        private string _iconAndStringsWritingStatus;
        private string _productSeries;
        private string _productRevision;
        private string _productVersion;
        private string _pcbpId;
        private string _pcbpIdRevision;
        /// <summary>
        /// The Cfgz and Cfgc pairs each hold a checksum and an updated date side by side, with no
        /// link between the two pairs.
        /// </summary>
        private string _cfgzChecksum;
        private string _cfgzUpdatedDate;
        private string _cfgcChecksum;
        private string _cfgcUpdatedDate;
        private string _displayName;
        /// <summary>
        /// This LtUniqueId is a plain string and is not tied to the LTUniqueId PropertyModel in
        /// TestingConfigurationModel; setting one does not change the other.
        /// </summary>
        private string _ltUniqueId;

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
            get{ return _firmwareVersion;}
            set { _firmwareVersion = value; }
        }
        public string FirmwareChecksum
        {
            get { return _firmwareChecksum; }
            set { _firmwareChecksum = value; }
        }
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
        public string LtUniqueId
        {
            get { return _ltUniqueId; }
            set { _ltUniqueId = value; }
        }
    }
}
