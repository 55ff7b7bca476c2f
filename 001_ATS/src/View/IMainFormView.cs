/*
 * Declares what the main window must provide: six events with plain EventArgs (new configuration,
 * read from file or device, save to file, a polling timer tick, a device time update), device
 * connection flags, and an information panel showing one parameter's limits and description.
 */
using System;
using System.Windows.Forms;

namespace ATS.View
{
    public interface IMainFormView
    {
        #region event
        event EventHandler<EventArgs> NewConfiguration;
        event EventHandler<EventArgs> ReadConfigurationFromFile;
        event EventHandler<EventArgs> ReadConfigurationFromDevice;
        event EventHandler<EventArgs> SaveConfigurationToFile;
        event EventHandler<EventArgs> PoolingTimerTick;
        event EventHandler<EventArgs> UpdateDeviceDateTime;
               
        #endregion

        #region Property

        string ConfigurationFileName { get; set; }

        string SelectedDevice { get; set; }

        bool IsDevicePresent { get; set; }

        bool IsDeviceConnected { get; set; }

        bool IsDeviceDetected { get; set; }

        /// <summary>
        /// DefaultValue through Description are all strings, so numeric limits travel as text and
        /// must be parsed before any arithmetic.
        /// </summary>
        string DefaultValue { get; set; }

        string MinimumValue { get; set; }

        string MaximumValue { get; set; }

        string IncrementValue { get; set; }

        string Description { get; set; }

        #endregion

        #region Information Panel

        void SetForeColor(Object sender);

        /// <summary>
        /// Takes a parameter name plus five strings that line up, in order, with the DefaultValue,
        /// MinimumValue, MaximumValue, IncrementValue and Description properties. No property holds
        /// the parameter name itself.
        /// </summary>
        void SetInformation(string parametername, string defaultvalue, string minimumvalue, string maximumvalue, string incrementvalue, string description);
        #endregion
    }
}
