/*
 * Declares integer status, alarm and threshold properties, an int array
 * SetRangeAnalogInput1AlarmThreshold, write-only string lists SetStatus and SetAlarm, a SaveData
 * event and a SetInformation method. The event carries plain EventArgs, so a subscriber has to
 * read the values back through the properties.
 */
using System;
using System.Collections.Generic;

namespace Cyberex.View
{
    public interface IAnalogInputView
    {
        #region Properties

        // Properties
        int AnalogInput1Status { get; set; }
        int AnalogInput1Alarm { get; set; }
        int AnalogInput1AlarmThreshold { get; set; }
        int[] SetRangeAnalogInput1AlarmThreshold { get; set; }
        List<string> SetStatus {set;}
        List<string> SetAlarm {set;}

        #endregion Properties

        #region Events

        // Events
        event EventHandler<EventArgs> SaveData;

        #endregion Events

        #region Methods

        // Methods
        void SetInformation(string parametername, string defaultvalue, string minimumvalue, string maximumvalue, string incrementvalue, string description);

        #endregion Methods
    }
}
