/*
 * Declares a configuration file name, four boolean flags for device presence, connection,
 * detection and sniffer state, and five parameterless events. It also declares six read-write
 * string properties whose names match the six parameters of SetInformation in the other views.
 * Every event uses plain EventArgs, so a subscriber gets only the sender and must read the form's
 * properties for any state.
 */
using System;

namespace Cyberex.View
{
    public interface IMainFormView
    {
        #region Properties

        // Properties
        string ConfigurationFileName { get; set; }
        bool IsDevicePresent { get; set; }
        bool IsDeviceConnected { get; set; }
        bool IsDeviceDetected { get; set; }
        bool IsSnifferStart { get; set; }
        string SetParameterName { get; set; }
        string SetDefaultValue { get; set; }
        string SetMinimumValue { get; set; }
        string SetMaximumValue { get; set; }
        string SetIncrementValue { get; set; }
        string SetDescription { get; set; }

        #endregion Properties

        #region Events

        // Events
        event EventHandler<EventArgs> NewConfiguration;
        event EventHandler<EventArgs> ReadConfigurationFromFile;
        event EventHandler<EventArgs> ReadConfigurationFromDevice;
        event EventHandler<EventArgs> PoolingTimerTick;
        event EventHandler<EventArgs> ReadBufferParametersFromDevice;
        #endregion Events
    }
}
