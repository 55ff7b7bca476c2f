/*
 * Holds device map settings as process-wide static strings with plain get and set, without parsing
 * or checks, and each stays null until it is assigned. The firmware controller reads several of
 * them. It parses FirmwareImageSize, FirmwareStartAddress, FirmwareSectorStartAddress and
 * InvalidFlashAddress as hexadecimal text and FirmwareSectorSize as decimal text, so these need
 * suitable text before that controller is used. Because the values are static, a later assignment
 * replaces them for every reader.
 */
namespace Cyberex.Classes
{
    public static class DeviceMapModel
    {
        /// <summary>
        /// Backing fields for the properties below. Being static, one set of values is shared by
        /// the whole process.
        /// </summary>
        private static string productSeries;
        private static string parameterSectorSize;
        private static string firmwareStartAddress;
        private static string firmwareSectorStartAddress;
        private static string firmwareImageSize;
        private static string firmwareSectorSize;
        private static string cfgcFlashStartAddress;
        private static string invalidFlashAddress;
        private static string parameterSet;
        private static string numberOfProfiles;
        private static string integerParamsStartAddress;
        private static string guiIntegerParamsPerProfile;
        private static string auxStringParamsStartAddress;
        private static string auxStringsPerProfile;
        private static string auxStringParamLengthPerString;
        private static string eventLogStartAddress;
        private static string eventLogNumberOfEvents;
        private static string eventLogLengthPerEvent;
        private static string flashSupportParams;
        private static string supportParamsStartAddress;
        private static string modbusMapParamsStartAddress;

        public static string ProductSeries
        {
            get { return productSeries; }
            set { productSeries = value; }
        }

        public static string ParameterSectorSize
        {
            get { return parameterSectorSize; }
            set { parameterSectorSize = value; }
        }

        /// <summary>
        /// The controller parses this as hexadecimal into a ushort, so it must fit in 16 bits. For
        /// example, "8000" becomes 32768.
        /// </summary>
        public static string FirmwareStartAddress
        {
            get { return firmwareStartAddress; }
            set { firmwareStartAddress = value; }
        }

        /// <summary>
        /// Parsed as hexadecimal into an int. That parsed value is the first sector boundary, and
        /// the controller adds the sector size to it after each sector it writes.
        /// </summary>
        public static string FirmwareSectorStartAddress
        {
            get { return firmwareSectorStartAddress; }
            set { firmwareSectorStartAddress = value; }
        }

        /// <summary>
        /// Parsed as hexadecimal into a UInt32 that sizes the controller's image buffer at this
        /// value plus one. For example, "10000" gives 65536 and a buffer of 65537 bytes.
        /// </summary>
        public static string FirmwareImageSize
        {
            get { return firmwareImageSize; }
            set { firmwareImageSize = value; }
        }

        /// <summary>
        /// Unlike its neighbours, this is parsed as decimal text. "1024" gives 1024, while a
        /// hexadecimal "400" would be read as 400.
        /// </summary>
        public static string FirmwareSectorSize
        {
            get { return firmwareSectorSize; }
            set { firmwareSectorSize = value; }
        }

        public static string CFGCFlashStartAddress
        {
            get { return cfgcFlashStartAddress; }
            set { cfgcFlashStartAddress = value; }
        }

        /// <summary>
        /// Parsed as hexadecimal, and its four low bytes head the final packet of a firmware
        /// upload.
        /// </summary>
        public static string InvalidFlashAddress
        {
            get { return invalidFlashAddress; }
            set { invalidFlashAddress = value; }
        }

        public static string ParameterSet
        {
            get { return parameterSet; }
            set { parameterSet = value; }
        }

        public static string NumberOfProfiles
        {
            get { return numberOfProfiles; }
            set { numberOfProfiles = value; }
        }

        public static string IntegerParamsStartAddress
        {
            get { return integerParamsStartAddress; }
            set { integerParamsStartAddress = value; }
        }

        public static string GUIIntegerParamsPerProfile
        {
            get { return guiIntegerParamsPerProfile; }
            set { guiIntegerParamsPerProfile = value; }
        }

        public static string AuxStringParamsStartAddress
        {
            get { return auxStringParamsStartAddress; }
            set { auxStringParamsStartAddress = value; }
        }

        public static string AuxStringsPerProfile
        {
            get { return auxStringsPerProfile; }
            set { auxStringsPerProfile = value; }
        }

        public static string AuxStringParamLengthPerString
        {
            get { return auxStringParamLengthPerString; }
            set { auxStringParamLengthPerString = value; }
        }

        public static string EventLogStartAddress
        {
            get { return eventLogStartAddress; }
            set { eventLogStartAddress = value; }
        }

        public static string EventLogNumberOfEvents
        {
            get { return eventLogNumberOfEvents; }
            set { eventLogNumberOfEvents = value; }
        }

        public static string EventLogLengthPerEvent
        {
            get { return eventLogLengthPerEvent; }
            set { eventLogLengthPerEvent = value; }
        }

        public static string FlashSupportParams
        {
            get { return flashSupportParams; }
            set { flashSupportParams = value; }
        }

        public static string SupportParamsStartAddress
        {
            get { return supportParamsStartAddress; }
            set { supportParamsStartAddress = value; }
        }

        /// <summary>
        /// Start of the flashed Modbus map; the last child of the revision in the device map.
        /// </summary>
        public static string ModbusMapParamsStartAddress
        {
            get { return modbusMapParamsStartAddress; }
            set { modbusMapParamsStartAddress = value; }
        }




    }
}
