/*
 * Holds the Modbus communication settings shown in the "GCU Communication" category. It also holds
 * three Validation objects, built from int arrays, for slave id, response timeout and retry count.
 * The constructor first creates unlabelled PropertyModels and Validations from its arguments, then
 * routes each through its property setter, which labels the existing object and derives its
 * display text. Modbus type, polling rate and map source are positions in MasterData lists,
 * parameter comparison is an Enable/Disable flag, and the remaining numbers are shown as their own
 * digits. Setters copy from the assigned object and never replace the field.
 */
using Cyberex.Classes;
using System;
using System.Linq;

namespace Cyberex.Model
{
    public class ModbusModel
    {

        private int sectionId;

        private PropertyModel modbusType;

        private PropertyModel slaveId;

        private PropertyModel responseTimeout;

        private PropertyModel maximumRepeatedAttempts;

        private PropertyModel gcuPollingRate;

        private PropertyModel modbusMapSource;

        private PropertyModel parameterComparision;

        private Validation rangeSlaveId;

        private Validation rangeResponseTimeout;
        
        private Validation rangeMaximumRepeatedAttempts;
        /// <summary>
        /// The range arrays are handed unchanged to the Validation constructor. This class does not
        /// check their length or compare slaveId, responseTimeout or maximumRepeatedAttempts
        /// against them.
        /// </summary>
        public ModbusModel(int modbusType, int slaveId, int responseTimeout, int maximumRepeatedAttempts, int gcuPoolingRate, int modbusMapSource, int enableParameterComparision, int[] rangeSlaveId, int[] rangeResponseTimeout, int[] rangeMaximumRepeatedAttempts)
        {
            this.modbusType                 =   new PropertyModel("", "", modbusType, "");
            this.slaveId                    =   new PropertyModel("", "", slaveId, "");
            this.responseTimeout            =   new PropertyModel("", "", responseTimeout, "");
            this.maximumRepeatedAttempts    =   new PropertyModel("", "", maximumRepeatedAttempts, "");
            this.gcuPollingRate             =   new PropertyModel("", "", gcuPoolingRate,"");
            // The display name here is a single space rather than empty, but the ModbusMapSource
            // setter overwrites it with "Modbus Map Source" during construction.
            this.modbusMapSource            =   new PropertyModel(""," ",modbusMapSource,"");
            this.parameterComparision       =   new PropertyModel("", "", enableParameterComparision, "");
            this.rangeSlaveId               =   new Validation(rangeSlaveId);
            this.rangeResponseTimeout       =   new Validation(rangeResponseTimeout);
            this.rangeMaximumRepeatedAttempts   =   new Validation(rangeMaximumRepeatedAttempts);

            // Each setter reads from the same object it writes, so the number survives and only
            // labels and text change. The MasterData lookups run now, so an out-of-range
            // modbusType, gcuPoolingRate or modbusMapSource makes the constructor throw
            // ArgumentOutOfRangeException.
            this.ModbusType                 =   this.modbusType;
            this.SlaveId                    =   this.slaveId;
            this.ResponseTimeout            =   this.responseTimeout;
            this.MaximumRepeatedAttempts    =   this.maximumRepeatedAttempts;
            this.GCUPollingRate             =   this.gcuPollingRate;
            this.ModbusMapSource            =   this.modbusMapSource;
            this.ParameterComparision       =   this.parameterComparision;
            this.RangeSlaveId               =   this.rangeSlaveId;
            this.RangeResponseTimeout       =   this.rangeResponseTimeout;
            this.RangeMaximumRepeatedAttempts   =   this.rangeMaximumRepeatedAttempts;
        }

        public int SectionId
        {
            get { return sectionId; }
            set { sectionId = 1000; }
        }
        public PropertyModel ModbusType
        {
            get { return modbusType; }
            set
            {
                modbusType.PropertyCategory                             =   "GCU Communication";
                modbusType.PropertyDisplayName                          =   "Modbus Type";
                modbusType.PropertyValue                                =   value.PropertyValue;
                // PropertyValue is a position in MasterData.ModbusType, so 0 shows the first
                // entry. A negative value, or one equal to or greater than the list's count,
                // throws ArgumentOutOfRangeException after PropertyValue has already been written.
                modbusType.PropertyDisplayValue                         =   MasterData.ModbusType.ElementAt(value.PropertyValue);
            }
        }
        public PropertyModel SlaveId
        {
            get { return slaveId; }
            set
            {
                slaveId.PropertyCategory                                =   "GCU Communication";
                slaveId.PropertyDisplayName                             =   "Slave Id";
                slaveId.PropertyValue                                   =   value.PropertyValue;
                // The slave id text is the number itself; for example, 17 shows as "17".
                // RangeSlaveId is not consulted by this setter.
                slaveId.PropertyDisplayValue                            =   value.PropertyValue.ToString();
            }
        }

        public PropertyModel ResponseTimeout
        {
            get { return responseTimeout; }
            set
            {
                responseTimeout.PropertyCategory                        =   "GCU Communication";
                responseTimeout.PropertyDisplayName                     =   "Response Timeout";
                responseTimeout.PropertyValue                           =   value.PropertyValue;
                // As with SlaveId, the text is rebuilt from the number, and RangeResponseTimeout
                // is not checked here.
                responseTimeout.PropertyDisplayValue                    =   value.PropertyValue.ToString();
            }
        }

        public PropertyModel MaximumRepeatedAttempts
        {
            get { return maximumRepeatedAttempts; }
            set
            {
                maximumRepeatedAttempts.PropertyCategory                =   "GCU Communication";
                maximumRepeatedAttempts.PropertyDisplayName             =   "Maximum Repeated Attempts";
                maximumRepeatedAttempts.PropertyValue                   =   value.PropertyValue;
                maximumRepeatedAttempts.PropertyDisplayValue            =   value.PropertyValue.ToString();
            }
        }

        public PropertyModel GCUPollingRate
        {
            get { return gcuPollingRate; }
            set
            {
                gcuPollingRate.PropertyCategory                         =   "GCU Communication";
                gcuPollingRate.PropertyDisplayName                      =   "GCU Polling Rate";
                gcuPollingRate.PropertyValue                            =   value.PropertyValue;
                // The polling rate is stored as a position in MasterData.PollingRate, and its text
                // is the list entry at that position.
                gcuPollingRate.PropertyDisplayValue                     =   MasterData.PollingRate.ElementAt(value.PropertyValue);
            }
        }
        public PropertyModel ModbusMapSource
        {
            get { return modbusMapSource; }
            set
            {
                modbusMapSource.PropertyCategory                        =   "GCU Communication";
                modbusMapSource.PropertyDisplayName                     =   "Modbus Map Source"; 
                modbusMapSource.PropertyValue                           =   value.PropertyValue;
                // This is a position in MasterData.ModbusMapSource, with the same out-of-range
                // behaviour as ModbusType.
                modbusMapSource.PropertyDisplayValue                    =   MasterData.ModbusMapSource.ElementAt(value.PropertyValue);
            }
        }
        public PropertyModel ParameterComparision
        {
            get { return parameterComparision; }
            set
            {
                parameterComparision.PropertyValue                      =   value.PropertyValue;
                parameterComparision.PropertyDisplayName                =   "Parameter Comparision";
                // 0 shows "Disable"; any other value, for example 1, shows "Enable".
                parameterComparision.PropertyDisplayValue               =   (value.PropertyValue == 0) ? "Disable" : "Enable";
                parameterComparision.PropertyCategory                   =   "GCU Communication";
            }
        }

        public Validation RangeSlaveId
        {
            get { return rangeSlaveId; }
            // Only SetRange is copied into the existing Validation, so the getter keeps returning
            // the same instance after an assignment. Assigning null throws NullReferenceException.
            set { rangeSlaveId.SetRange = value.SetRange; }
        }
        public Validation RangeResponseTimeout
        {
            get { return rangeResponseTimeout; }
            set { rangeResponseTimeout.SetRange = value.SetRange; }
        }
        public Validation RangeMaximumRepeatedAttempts
        {
            get { return rangeMaximumRepeatedAttempts; }
            set { rangeMaximumRepeatedAttempts.SetRange = value.SetRange; }
        }
    }
}
