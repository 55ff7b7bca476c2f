/*
 * Holds the module-level settings of a profile: a profile name, thirteen integer settings and five
 * Validation objects built from decimal arrays. The constructor wraps each input in a
 * PropertyModel and passes it to its own setter. That setter tags it with the type "Module", one
 * of the categories General, Display, Communication or Site Battery, a name and a display name,
 * and derives the display text. The text is the number, an entry looked up by index in a
 * MasterData list, or, for the battery threshold, the value divided by its scale. Range properties
 * copy SetRange into the existing Validation instead of replacing it.
 */
using System;
using System.Linq;
using ATS.Classes;

namespace ATS.Model
{
    /// <summary>
    /// With no access modifier, the class is internal to its assembly.
    /// </summary>
    class ModuleModel
    {
        #region Attributes

        /// <summary>
        /// Created once in the constructor; setters only overwrite members, so references handed
        /// out by getters stay current.
        /// </summary>
        private PropertyModel profileName;
        private PropertyModel powerOnMode;
        private PropertyModel testModeConfig;
        private PropertyModel powerOnLampTest;
        private PropertyModel contrast;
        private PropertyModel powerSaveMode;
        private PropertyModel communicationMode;
        private PropertyModel slaveId;
        private PropertyModel baudRate;
        private PropertyModel parityBit;
        private PropertyModel batteryMonitoring;
        private PropertyModel lowBatteryThreshold;
        private PropertyModel lowBatteryMonitoringDelay;
        private PropertyModel s2RunDuration;

        /// <summary>
        /// Only these five numeric settings carry a Validation; the index-based settings have none.
        /// </summary>
        private Validation rangeContrast;
        private Validation rangeSlaveId;
        private Validation rangeLowBatteryThreshold;
        private Validation rangeLowBatteryMonitoringDelay;
        private Validation rangeS2RunDuration;

        #endregion

        /// <summary>
        /// powerOnMode, testModeConfig, powerOnLampTest, powerSaveMode, communicationMode,
        /// baudRate, parityBit and batteryMonitoring are zero-based indices into MasterData lists.
        /// They must lie inside those lists, or the setter calls below throw
        /// ArgumentOutOfRangeException. lowBatteryThreshold is read as tenths because of the scale
        /// of 10 given below.
        /// </summary>
        public ModuleModel(  string profileName,
                             int powerOnMode, 
                             int testModeConfig, 
                             int powerOnLampTest, 
                             int contrast, 
                             int powerSaveMode,
                             int communicationMode, 
                             int slaveId, 
                             int baudRate, 
                             int parityBit, 
                             int batteryMonitoring, 
                             int lowBatteryThreshold, 
                             int lowBatteryMonitoringDelay, 
                             int s2RunDuration,
                             decimal[] rangeContrast,
                             decimal[] rangeSlaveId,
                             decimal[] rangeLowBatteryThreshold,
                             decimal[] rangeLowBatteryMonitoringDelay,
                             decimal[] rangeS2RunDuration)

        {
            // The name goes in as display text with PropertyValue 0 and isString true, so the
            // PropertyModel constructor copies the name, not "0", into DefaultValue. profileName
            // must not be null, since that constructor calls ToString on it.
            this.profileName = new PropertyModel("", "", "", "", 0, profileName, true);
            this.powerOnMode = new PropertyModel("", "", "", "", powerOnMode, "");
            this.testModeConfig = new PropertyModel("", "", "", "", testModeConfig, "");
            this.powerOnLampTest = new PropertyModel("", "", "", "", powerOnLampTest, "");
            this.contrast = new PropertyModel("", "", "", "", contrast, "");
            this.powerSaveMode = new PropertyModel("", "", "", "", powerSaveMode, "");
            this.communicationMode = new PropertyModel("", "", "", "", communicationMode, "");
            this.slaveId =  new PropertyModel("", "", "", "", slaveId, "");
            this.baudRate = new PropertyModel("", "", "", "", baudRate, "");
            this.parityBit = new PropertyModel("", "", "", "", parityBit, "");
            this.batteryMonitoring = new PropertyModel("", "", "", "", batteryMonitoring, "");
            // Scale 10 is stored on this PropertyModel and later used by the LowBatteryThreshold
            // setter as the divisor for the display text.
            this.lowBatteryThreshold = new PropertyModel("", "", "", "", lowBatteryThreshold, "", false, 10);
            this.lowBatteryMonitoringDelay = new PropertyModel("", "", "", "", lowBatteryMonitoringDelay, "");
            this.s2RunDuration = new PropertyModel("", "", "", "", s2RunDuration, "");

            // Each Validation receives its array as passed; how the elements are read is up to
            // Validation.
            this.rangeContrast = new Validation(rangeContrast);
            this.rangeSlaveId = new Validation(rangeSlaveId);
            this.rangeLowBatteryThreshold = new Validation(rangeLowBatteryThreshold);
            this.rangeLowBatteryMonitoringDelay = new Validation(rangeLowBatteryMonitoringDelay);
            this.rangeS2RunDuration = new Validation(rangeS2RunDuration);

            // Each field passes through its own setter, where value and the field are the same
            // object. PropertyValue is therefore unchanged, and only metadata, display text and,
            // for most lookups, DefaultValue are filled in.
            this.ProfileName = this.profileName;
            this.PowerOnMode = this.powerOnMode;
            this.TestModeConfig = this.testModeConfig;
            this.PowerOnLampTest = this.powerOnLampTest;
            this.Contrast = this.contrast;
            this.PowerSaveMode = this.powerSaveMode;
            this.CommunicationMode = this.communicationMode;
            this.SlaveId = this.slaveId;
            this.BaudRate = this.baudRate;
            this.ParityBit = this.parityBit;
            this.BatteryMonitoring = this.batteryMonitoring;
            this.LowBatteryThreshold = this.lowBatteryThreshold;
            this.LowBatteryMonitoringDelay = this.lowBatteryMonitoringDelay;
            this.S2RunDuration = this.s2RunDuration;

            // Copies each Validation's SetRange onto itself, leaving the data as the constructor
            // built it.
            this.RangeContrast = this.rangeContrast;
            this.RangeSlaveId = this.rangeSlaveId;
            this.RangeLowBatteryThreshold = this.rangeLowBatteryThreshold;
            this.RangeLowBatteryMonitoringDelay = this.rangeLowBatteryMonitoringDelay;
            this.RangeS2RunDuration = this.rangeS2RunDuration;
        }

        #region Setter-Getter

        /// <summary>
        /// Takes the incoming display text as is, since the name lives in PropertyDisplayValue
        /// rather than in the int. DefaultValue is not updated, so it keeps the name given to the
        /// constructor.
        /// </summary>
        public PropertyModel ProfileName
        {
            get { return profileName; }
            set { profileName.PropertyType = "Module";
                  profileName.PropertyCategory = "General";
                  profileName.PropertyName = "profileName";
                  profileName.PropertyDisplayName = "Profile Name";
                  profileName.PropertyValue = value.PropertyValue;
                  profileName.PropertyDisplayValue = value.PropertyDisplayValue; }
        }

        public PropertyModel PowerOnMode
        {
            get { return powerOnMode; }
            set{  powerOnMode.PropertyType = "Module";
                  powerOnMode.PropertyCategory = "General";
                  powerOnMode.PropertyName = "powerOnMode";
                  powerOnMode.PropertyDisplayName = "Power On Mode";
                  powerOnMode.PropertyValue = value.PropertyValue;
                  // ElementAt is zero-based and throws ArgumentOutOfRangeException for a negative
                  // index or one past the end of MasterData.PowerOnMode.
                  powerOnMode.PropertyDisplayValue = MasterData.PowerOnMode.ElementAt(value.PropertyValue);
                  // DefaultValue copies value's display text. During construction that is the
                  // label just set; when value is a different instance, that object's own text is
                  // used.
                  powerOnMode.DefaultValue = value.PropertyDisplayValue;
            }
        }

        public PropertyModel TestModeConfig
        {
            get { return testModeConfig; }
            set{  testModeConfig.PropertyType = "Module";
                  testModeConfig.PropertyCategory = "General";
                  testModeConfig.PropertyName = "testModeConfig";
                  testModeConfig.PropertyDisplayName = "Test Mode Config";
                  testModeConfig.PropertyValue = value.PropertyValue;
                  testModeConfig.PropertyDisplayValue = MasterData.TestMode.ElementAt(value.PropertyValue);
                  // Unlike the sibling setters, DefaultValue comes from this field's freshly
                  // looked-up label, so it always matches the index whatever text the incoming
                  // object carries.
                  testModeConfig.DefaultValue = testModeConfig.PropertyDisplayValue; }
        }

        public PropertyModel PowerOnLampTest
        {
            get { return powerOnLampTest; }
            set{  powerOnLampTest.PropertyType = "Module";
                  powerOnLampTest.PropertyCategory = "General";
                  powerOnLampTest.PropertyName = "powerOnLampTest";
                  powerOnLampTest.PropertyDisplayName = "Power On Lamp Test";
                  powerOnLampTest.PropertyValue = value.PropertyValue;
                  powerOnLampTest.PropertyDisplayValue = MasterData.Switch.ElementAt(value.PropertyValue);
                  powerOnLampTest.DefaultValue = value.PropertyDisplayValue; }
        }

        /// <summary>
        /// Stored and shown as the raw number; RangeContrast is not consulted here.
        /// </summary>
        public PropertyModel Contrast
        {
            get { return contrast; }
            set{  contrast.PropertyType = "Module";
                  contrast.PropertyCategory = "Display";
                  contrast.PropertyName = "contrast";
                  contrast.PropertyDisplayName = "Contrast";
                  contrast.PropertyValue = value.PropertyValue;
                  contrast.PropertyDisplayValue = value.PropertyValue.ToString();}
        }

        public PropertyModel PowerSaveMode
        {
            get { return powerSaveMode; }
            set{  powerSaveMode.PropertyType = "Module";
                  powerSaveMode.PropertyCategory = "Display";
                  powerSaveMode.PropertyName = "powerSaveMode";
                  powerSaveMode.PropertyDisplayName = "Power Save Mode";
                  powerSaveMode.PropertyValue = value.PropertyValue;
                  powerSaveMode.PropertyDisplayValue = MasterData.Switch.ElementAt(value.PropertyValue);
                  powerSaveMode.DefaultValue = value.PropertyDisplayValue; }
        }

        public PropertyModel CommunicationMode
        {
            get { return communicationMode; }
            set{  communicationMode.PropertyType = "Module";
                  communicationMode.PropertyCategory = "Communication";
                  communicationMode.PropertyName = "communicationMode";
                  communicationMode.PropertyDisplayName = "Communication Mode";
                  communicationMode.PropertyValue = value.PropertyValue;
                  communicationMode.PropertyDisplayValue = MasterData.CommunicationMode.ElementAt(value.PropertyValue);
                  communicationMode.DefaultValue = value.PropertyDisplayValue; }
        }

        /// <summary>
        /// Numeric like Contrast, yet DefaultValue is refreshed from the incoming display text. At
        /// construction that text is the number just written, e.g. "5" for 5.
        /// </summary>
        public PropertyModel SlaveId
        {
            get { return slaveId; }
            set{  slaveId.PropertyType = "Module";
                  slaveId.PropertyCategory = "Communication";
                  slaveId.PropertyName = "slaveId";
                  slaveId.PropertyDisplayName = "Slave Id";
                  slaveId.PropertyValue = value.PropertyValue;
                  slaveId.PropertyDisplayValue = value.PropertyValue.ToString();
                  slaveId.DefaultValue = value.PropertyDisplayValue; }
        }

        public PropertyModel BaudRate
        {
            get { return baudRate; }
            set{  baudRate.PropertyType = "Module";
                  baudRate.PropertyCategory = "Communication";
                  baudRate.PropertyName = "baudRate";
                  baudRate.PropertyDisplayName = "Baud Rate";
                  baudRate.PropertyValue = value.PropertyValue;
                  // The stored int is an index into MasterData.BaudRate, not a rate; the display
                  // text is the list entry.
                  baudRate.PropertyDisplayValue = MasterData.BaudRate.ElementAt(value.PropertyValue);
                  baudRate.DefaultValue = value.PropertyDisplayValue; }
        }

        public PropertyModel ParityBit
        {
            get { return parityBit; }
            set{  parityBit.PropertyType = "Module";
                  parityBit.PropertyCategory = "Communication";
                  parityBit.PropertyName = "parityBit";
                  parityBit.PropertyDisplayName = "Parity Bit";
                  parityBit.PropertyValue = value.PropertyValue;
                  parityBit.PropertyDisplayValue = MasterData.ParityBit.ElementAt(value.PropertyValue);
                  parityBit.DefaultValue = value.PropertyDisplayValue; }
        }

        public PropertyModel BatteryMonitoring
        {
            get { return batteryMonitoring; }
            set{  batteryMonitoring.PropertyType = "Module";
                  batteryMonitoring.PropertyCategory = "Site Battery";
                  batteryMonitoring.PropertyName = "batteryMonitoring";
                  batteryMonitoring.PropertyDisplayName = "Battery Monitoring";
                  batteryMonitoring.PropertyValue = value.PropertyValue;
                  batteryMonitoring.PropertyDisplayValue = MasterData.Switch.ElementAt(value.PropertyValue);
                  batteryMonitoring.DefaultValue = value.PropertyDisplayValue; }
        }

        public PropertyModel LowBatteryThreshold
        {
            get { return lowBatteryThreshold; }
            set{  lowBatteryThreshold.PropertyType = "Module";
                  lowBatteryThreshold.PropertyCategory = "Site Battery";
                  lowBatteryThreshold.PropertyName = "lowBatteryThreshold";
                  lowBatteryThreshold.PropertyDisplayName = "Low Battery Threshold";
                  lowBatteryThreshold.PropertyValue = value.PropertyValue;
                  // Converts to decimal before dividing so the fraction survives, then formats
                  // with one decimal place in the current culture. For example, 125 with scale 10
                  // gives 12.5 and "12.5", and 12345 gives "1,234.5" under a comma-grouping
                  // culture. A scale of 0 throws DivideByZeroException. The divisor is value's
                  // scale; this field's own scale is not updated from value.
                  lowBatteryThreshold.PropertyDisplayValue = (Convert.ToDecimal(value.PropertyValue)/value.PropertyScale).ToString("N1");
                  // At construction, the formatted text just produced becomes DefaultValue; for a
                  // different incoming object, that object's display text is used.
                  lowBatteryThreshold.DefaultValue = value.PropertyDisplayValue; }
        }

        public PropertyModel LowBatteryMonitoringDelay
        {
            get { return lowBatteryMonitoringDelay; }
            set{  lowBatteryMonitoringDelay.PropertyType = "Module";
                  lowBatteryMonitoringDelay.PropertyCategory = "Site Battery";
                  lowBatteryMonitoringDelay.PropertyName = "lowBatteryMonitoringDelay";
                  lowBatteryMonitoringDelay.PropertyDisplayName = "Low Battery Monitoring Delay";
                  lowBatteryMonitoringDelay.PropertyValue = value.PropertyValue;
                  // Plain number with no scaling; DefaultValue stays at the constructor's text.
                  lowBatteryMonitoringDelay.PropertyDisplayValue = value.PropertyValue.ToString();}
        }

        public PropertyModel S2RunDuration
        {
            get { return s2RunDuration; }
            set{  s2RunDuration.PropertyType = "Module";
                  s2RunDuration.PropertyCategory = "Site Battery";
                  s2RunDuration.PropertyName = "s2RunDuration";
                  s2RunDuration.PropertyDisplayName = "S2 Run Duration";
                  s2RunDuration.PropertyValue = value.PropertyValue;
                  s2RunDuration.PropertyDisplayValue = value.PropertyValue.ToString();}
        }

        /// <summary>
        /// These setters copy SetRange from the given Validation into the existing one, so the
        /// field reference never changes. A null value throws when SetRange is read.
        /// </summary>
        public Validation RangeContrast
        {
            get { return rangeContrast; }
            set { rangeContrast.SetRange = value.SetRange; }
        }

        public Validation RangeSlaveId
        {
            get { return rangeSlaveId; }
            set { rangeSlaveId.SetRange = value.SetRange; }
        }

        public Validation RangeLowBatteryThreshold
        {
            get { return rangeLowBatteryThreshold; }
            set { rangeLowBatteryThreshold.SetRange = value.SetRange; }
        }

        public Validation RangeLowBatteryMonitoringDelay
        {
            get { return rangeLowBatteryMonitoringDelay; }
            set { rangeLowBatteryMonitoringDelay.SetRange = value.SetRange; }
        }

        public Validation RangeS2RunDuration
        {
            get { return rangeS2RunDuration; }
            set { rangeS2RunDuration.SetRange = value.SetRange; }
        }
        #endregion
    }
}
