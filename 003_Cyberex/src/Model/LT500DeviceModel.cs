/*
 * Groups two digital inputs, an analog input, two outputs and the Modbus, RS485, GPRS and testing
 * configuration models into one device object kept in a static field. The constructor is private,
 * so callers obtain the object only through GetObject. The first call, or any call with
 * reinitialize true, builds a new object from the arguments; every other call returns the stored
 * one unchanged. The properties hold plain references, so a setter replaces the sub-model itself,
 * unlike the PropertyModel-based classes, whose setters copy values into existing objects.
 */
using Cyberex.Classes;
using Cyberex.Model;

namespace Cyberex.Model
{
    public class LT500DeviceModel
    {

        /// <summary>
        /// This static field is shared by all callers and is null until the first GetObject call.
        /// Because it is protected, a derived class can read or replace it.
        /// </summary>
        protected static LT500DeviceModel lt500Device;

        private DigitalInputModel digitalInput1;

        private DigitalInputModel digitalInput2;

        private AnalogInputModel analogInput;

        private OutputModel output1;

        private OutputModel output2;

        private ModbusModel modbus;

        private RS485Model rs485;

        private GPRSModel gprs;

        private TestingConfigurationModel testingParameters;

        private LT500DeviceModel(DigitalInputModel digitalInput1, DigitalInputModel digitalInput2, AnalogInputModel analogInput, OutputModel output1, OutputModel output2, ModbusModel modbus, RS485Model rs485,GPRSModel gprs,TestingConfigurationModel testingParameters)
        {
            this.DigitalInput1  =   digitalInput1;
            this.DigitalInput2  =   digitalInput2;
            this.AnalogInput    =   analogInput;
            this.Output1        =   output1;
            this.Output2        =   output2;
            this.Modbus         =   modbus;
            this.RS485          =   rs485;
            this.GPRS           =   gprs;
            this.TestingParameters = testingParameters;
        }

        public RS485Model RS485
        {
            get { return rs485; }
            set { rs485 = value; }
        }
        public ModbusModel Modbus
        {
            get { return modbus; }
            set { modbus = value; }
        }

        public DigitalInputModel DigitalInput1
        {
            get { return digitalInput1; }
            set { digitalInput1 = value; }
        }

        public DigitalInputModel DigitalInput2
        {
            get { return digitalInput2; }
            set { digitalInput2 = value; }
        }

        public AnalogInputModel AnalogInput
        {
            get { return analogInput; }
            set { analogInput = value; }
        }

        public OutputModel Output1
        {
            get { return output1; }
            set { output1 = value; }
        }

        public OutputModel Output2
        {
            get { return output2; }
            set { output2 = value; }
        }

        public GPRSModel GPRS
        {
            get { return gprs; }
            set { gprs = value; }
        }

        public TestingConfigurationModel TestingParameters
        {
            get { return testingParameters; }
            set { testingParameters = value; }
        }

        /// <summary>
        /// Example: a first call with reinitialize false creates the object. A second call with
        /// different sub-models and reinitialize false ignores them and returns the first object. A
        /// third call with reinitialize true discards it and stores a new one. Null arguments are
        /// stored as given.
        /// </summary>
        public static LT500DeviceModel GetObject(DigitalInputModel digitalInput1, DigitalInputModel digitalInput2, AnalogInputModel analogInput, OutputModel output1, OutputModel output2, ModbusModel modbus, RS485Model rs485Model, GPRSModel servercommunication, TestingConfigurationModel tempform,bool reinitialize)
        {
            if (lt500Device == null || reinitialize == true)
            {
                
                lt500Device = new LT500DeviceModel(digitalInput1, digitalInput2, analogInput, output1, output2, modbus, rs485Model, servercommunication,tempform);

            }
            return lt500Device;
        }
    }
}
